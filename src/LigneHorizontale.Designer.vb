Partial Class LigneHorizontale
	Inherits System.Windows.Forms.UserControl

	Public Sub New()
		InitializeComponent()
	End Sub

	'UserControl remplace la méthode Dispose de Dispose pour nettoyer la liste des composants.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer

	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.SuspendLayout()
		'
		'LigneHorizontale
		'
		Me.Name = "LigneHorizontale"
		Me.Size = New System.Drawing.Size(150, 2)
		Me.ResumeLayout(False)

	End Sub

End Class
