<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Principal
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjoutDeFluxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParamétresToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FluxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjoutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.NoMove2D
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 1, 0, 1)
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.FluxToolStripMenuItem, Me.AjoutToolStripMenuItem1, Me.QuitterToolStripMenuItem1})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Stretch = False
        Me.ToolTip1.SetToolTip(Me.MenuStrip1, resources.GetString("MenuStrip1.ToolTip"))
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.OptionsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjoutDeFluxToolStripMenuItem, Me.ParamétresToolStripMenuItem1, Me.AProposToolStripMenuItem, Me.AideToolStripMenuItem, Me.QuitterToolStripMenuItem})
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        Me.OptionsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        '
        'AjoutDeFluxToolStripMenuItem
        '
        Me.AjoutDeFluxToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.AjoutDeFluxToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.AjoutDeFluxToolStripMenuItem, "AjoutDeFluxToolStripMenuItem")
        Me.AjoutDeFluxToolStripMenuItem.Name = "AjoutDeFluxToolStripMenuItem"
        '
        'ParamétresToolStripMenuItem1
        '
        Me.ParamétresToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.ParamétresToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.ParamétresToolStripMenuItem1, "ParamétresToolStripMenuItem1")
        Me.ParamétresToolStripMenuItem1.Name = "ParamétresToolStripMenuItem1"
        '
        'AProposToolStripMenuItem
        '
        Me.AProposToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.AProposToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.AProposToolStripMenuItem, "AProposToolStripMenuItem")
        Me.AProposToolStripMenuItem.Name = "AProposToolStripMenuItem"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.AideToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.AideToolStripMenuItem, "AideToolStripMenuItem")
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.QuitterToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.QuitterToolStripMenuItem, "QuitterToolStripMenuItem")
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        '
        'FluxToolStripMenuItem
        '
        Me.FluxToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.FluxToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.FluxToolStripMenuItem, "FluxToolStripMenuItem")
        Me.FluxToolStripMenuItem.Name = "FluxToolStripMenuItem"
        '
        'AjoutToolStripMenuItem1
        '
        Me.AjoutToolStripMenuItem1.BackColor = System.Drawing.Color.Transparent
        Me.AjoutToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.AjoutToolStripMenuItem1, "AjoutToolStripMenuItem1")
        Me.AjoutToolStripMenuItem1.Name = "AjoutToolStripMenuItem1"
        '
        'QuitterToolStripMenuItem1
        '
        Me.QuitterToolStripMenuItem1.BackColor = System.Drawing.Color.Transparent
        Me.QuitterToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.QuitterToolStripMenuItem1, "QuitterToolStripMenuItem1")
        Me.QuitterToolStripMenuItem1.Name = "QuitterToolStripMenuItem1"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Principal
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Principal"
        Me.ShowInTaskbar = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As ToolTip
    Private WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents MenuStrip1 As MenuStrip

    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FluxToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AjoutToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AjoutDeFluxToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ParamétresToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AProposToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox2 As PictureBox
End Class
