' Attaches empty Load handlers to two partial user controls, so loading either control runs no
' extra code.
Partial Public Class UserControl1

	Private Sub UserControl1_Load(sender As Object, e As EventArgs) Handles Me.Load

	End Sub
End Class
Partial Public Class LigneHorizontale

	Private Sub LigneHorizontale_Load(sender As Object, e As EventArgs) Handles MyBase.Load

	End Sub

	Private Sub UserControl1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

	End Sub


End Class
