''' <summary>
''' Starts the bar from two feed lines and a settings file with theme code 3 at 40,60, then checks
''' for one captioned strip per feed, the Chocolate colour and that position.
''' </summary>
Public Class DemarrageTests

	<Fact>
	Public Sub Principal_ouvre_une_bande_par_flux_avec_le_theme_et_la_position()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf & "http://127.0.0.1/b" & vbCrLf,
			Sub()
				Formes.Principal.Show()
				Dim bandes As New List(Of String)
				For Each bande As FLux_Form In Formes.Principal.listeForms
					If bande IsNot Nothing Then bandes.Add(bande.TextBox1.Text)
				Next
				Assert.Equal({"Flux 1", "Flux 2"}, bandes)
				Assert.Equal(Color.Chocolate, Formes.Principal.BackColor)
				Assert.Equal(New Point(40, 60), Formes.Principal.Location)
			End Sub, "3" & vbCrLf & "40" & vbCrLf & "60" & vbCrLf)
	End Sub
End Class
