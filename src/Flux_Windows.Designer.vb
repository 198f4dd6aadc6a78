<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Flux_Windows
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Flux_Windows))
        Me.lstItems = New System.Windows.Forms.ListBox()
        Me.rightB = New System.Windows.Forms.PictureBox()
        Me.DownB = New System.Windows.Forms.PictureBox()
        Me.ObliqueB = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjoutRSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActualiserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IconesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.rightB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DownB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObliqueB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstItems
        '
        Me.lstItems.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.lstItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstItems.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstItems.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lstItems.FormattingEnabled = True
        Me.lstItems.ItemHeight = 14
        Me.lstItems.Location = New System.Drawing.Point(12, 26)
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(371, 308)
        Me.lstItems.TabIndex = 3
        '
        'rightB
        '
        Me.rightB.BackColor = System.Drawing.Color.Transparent
        Me.rightB.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.rightB.Location = New System.Drawing.Point(394, 0)
        Me.rightB.Name = "rightB"
        Me.rightB.Size = New System.Drawing.Size(2, 330)
        Me.rightB.TabIndex = 4
        Me.rightB.TabStop = False
        '
        'DownB
        '
        Me.DownB.BackColor = System.Drawing.Color.Transparent
        Me.DownB.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.DownB.Location = New System.Drawing.Point(0, 343)
        Me.DownB.Name = "DownB"
        Me.DownB.Size = New System.Drawing.Size(380, 2)
        Me.DownB.TabIndex = 5
        Me.DownB.TabStop = False
        '
        'ObliqueB
        '
        Me.ObliqueB.BackColor = System.Drawing.Color.Transparent
        Me.ObliqueB.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.ObliqueB.Image = CType(resources.GetObject("ObliqueB.Image"), System.Drawing.Image)
        Me.ObliqueB.Location = New System.Drawing.Point(385, 333)
        Me.ObliqueB.Name = "ObliqueB"
        Me.ObliqueB.Size = New System.Drawing.Size(12, 12)
        Me.ObliqueB.TabIndex = 6
        Me.ObliqueB.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(37, 24)
        Me.MenuStrip1.Stretch = False
        Me.MenuStrip1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.MenuStrip1, "Menu Flux")
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjoutRSSToolStripMenuItem, Me.ActualiserToolStripMenuItem, Me.IconesToolStripMenuItem})
        Me.MenuToolStripMenuItem.Image = CType(resources.GetObject("MenuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenuToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MenuToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(27, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        Me.MenuToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AjoutRSSToolStripMenuItem
        '
        Me.AjoutRSSToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.AjoutRSSToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AjoutRSSToolStripMenuItem.Image = CType(resources.GetObject("AjoutRSSToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AjoutRSSToolStripMenuItem.Name = "AjoutRSSToolStripMenuItem"
        Me.AjoutRSSToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AjoutRSSToolStripMenuItem.Text = "Ajouter Flux RSS"
        Me.AjoutRSSToolStripMenuItem.ToolTipText = "Ajouter un Nouveau Flux RSS"
        '
        'ActualiserToolStripMenuItem
        '
        Me.ActualiserToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.ActualiserToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ActualiserToolStripMenuItem.Image = CType(resources.GetObject("ActualiserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ActualiserToolStripMenuItem.Name = "ActualiserToolStripMenuItem"
        Me.ActualiserToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ActualiserToolStripMenuItem.Text = "Actualiser ce Flux"
        Me.ActualiserToolStripMenuItem.ToolTipText = "Actualiser ce Flux"
        '
        'IconesToolStripMenuItem
        '
        Me.IconesToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.IconesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.IconesToolStripMenuItem.Image = CType(resources.GetObject("IconesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IconesToolStripMenuItem.Name = "IconesToolStripMenuItem"
        Me.IconesToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.IconesToolStripMenuItem.Text = "Icônes plus"
        Me.IconesToolStripMenuItem.ToolTipText = "Modifier l'icône du Flux"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Location = New System.Drawing.Point(338, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(37, 23)
        Me.Panel1.TabIndex = 12
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(372, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'Flux_Windows
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(395, 344)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ObliqueB)
        Me.Controls.Add(Me.DownB)
        Me.Controls.Add(Me.rightB)
        Me.Controls.Add(Me.lstItems)
        Me.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Flux_Windows"
        Me.ShowInTaskbar = False
        Me.Text = "Flux_Windows"
        CType(Me.rightB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DownB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObliqueB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstItems As ListBox
    Friend WithEvents rightB As PictureBox
    Friend WithEvents DownB As PictureBox
    Friend WithEvents ObliqueB As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Panel1 As Panel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AjoutRSSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IconesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox3 As PictureBox
End Class
