<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Flux_Ajout
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Flux_Ajout))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.text_url_flux = New System.Windows.Forms.TextBox()
        Me.new_flux_ajout = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Futura Bk BT", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(5, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Flux :"
        '
        'text_url_flux
        '
        Me.text_url_flux.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_url_flux.Location = New System.Drawing.Point(55, 41)
        Me.text_url_flux.Name = "text_url_flux"
        Me.text_url_flux.Size = New System.Drawing.Size(207, 20)
        Me.text_url_flux.TabIndex = 1
        '
        'new_flux_ajout
        '
        Me.new_flux_ajout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.new_flux_ajout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.new_flux_ajout.Font = New System.Drawing.Font("Futura Bk BT", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.new_flux_ajout.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.new_flux_ajout.Location = New System.Drawing.Point(89, 67)
        Me.new_flux_ajout.Name = "new_flux_ajout"
        Me.new_flux_ajout.Size = New System.Drawing.Size(76, 29)
        Me.new_flux_ajout.TabIndex = 5
        Me.new_flux_ajout.Text = "Ajouter"
        Me.new_flux_ajout.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(254, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "AJOUTER un NOUVEAU FLux RSS"
        '
        'Flux_Ajout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(273, 103)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.new_flux_ajout)
        Me.Controls.Add(Me.text_url_flux)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Flux_Ajout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout d'un Flux"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents text_url_flux As TextBox
    Friend WithEvents new_flux_ajout As Button
    Friend WithEvents Label2 As Label
End Class
