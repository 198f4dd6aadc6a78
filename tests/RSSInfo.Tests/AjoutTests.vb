''' <summary>
''' Adds feeds through the bar's menu and the add dialog, then checks the lines of the feed list
''' file in the test's own working folder and the number of message boxes shown. Ajouter clicks the
''' menu item, fills the address box and then confirms, in that order, on the program's default form
''' instances.
''' </summary>
Public Class AjoutTests

	Private Sub Ajouter(ByVal adresse As String)
		Formes.Principal.AjoutDeFluxToolStripMenuItem.PerformClick()
		Formes.Flux_Ajout.text_url_flux.Text = adresse
		Formes.Flux_Ajout.new_flux_ajout.PerformClick()
	End Sub

	<Fact>
	Public Sub Ajouter_des_flux_garde_les_anciennes_lignes_et_la_nouvelle_meme_apres_un_theme()
		Using serveur As New Serveur(New Dictionary(Of String, String) From {{"a", ""}, {"b", ""}, {"c", ""}, {"d", ""}})
			Dim a As String = serveur.Adresse & "a", b As String = serveur.Adresse & "b"
			Dim c As String = serveur.Adresse & "c", d As String = serveur.Adresse & "d"
			Bureau.Lancer(a & vbCrLf,
				Sub()
					Formes.Principal.Show()
					Ajouter(b)
					Assert.Equal({a, b}, IO.File.ReadAllLines(Bureau.Flux))
					Ajouter(c)
					Assert.Equal({a, b, c}, IO.File.ReadAllLines(Bureau.Flux))
					Formes.Principal.ParamétresToolStripMenuItem1.PerformClick()
					Formes.Parametres.ComboBox1.Text = "Marron"
					' A theme applied between two additions must not disturb the list, so d must
					' still land as the fourth line.
					Formes.Parametres.Button2.PerformClick()
					' The third address of one host in this run.
					Ajouter(d)
					Assert.Equal({a, b, c, d}, IO.File.ReadAllLines(Bureau.Flux))
					Assert.Equal(0, Bureau.Messages)
				End Sub)
		End Using
	End Sub

	<Fact>
	Public Sub Un_champ_vide_ou_une_adresse_sans_http_laisse_flux_fic_tel_quel()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf,
			Sub()
				Formes.Principal.Show()
				Ajouter("")
				Ajouter("ftp://127.0.0.1/b")
				Ajouter("http//127.0.0.1/b")
				Assert.Equal(3, Bureau.Messages)
				Assert.Equal({"http://127.0.0.1/a"}, IO.File.ReadAllLines(Bureau.Flux))
			End Sub)
	End Sub
End Class
