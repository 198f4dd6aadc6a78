Imports RSS_Info.RSS

Public Class FluxTests

	<Fact>
	Public Sub Lire_un_flux_donne_les_balises_de_la_chaine_et_les_items_dans_l_ordre()
		' The channel's own tags are interleaved with its items, so the expected order title,
		' link, description shows that items are skipped and the other tags keep their document
		' order.
		Dim texte As String = "<?xml version=""1.0"" encoding=""utf-8""?><rss version=""2.0""><channel>" &
			"<title>Chaîne</title><link>http://a/</link>" &
			"<item><title>Un</title><link>http://a/1</link></item>" &
			"<description>Tout</description>" &
			"<item><title>Deux</title><description>Second</description></item>" &
			"</channel></rss>"
		Using serveur As New Serveur(New Dictionary(Of String, String) From {{"f", texte}})
			Bureau.Lancer("",
				Sub()
					Dim lu As RssFeed = Nothing
					Dim lecteur As New RssReader()
					' The handler only stores the feed, and Attendre keeps pumping messages on the
					' form thread until the feed arrives or 10 s pass.
					AddHandler lecteur.Completed, Sub(s, e) lu = e.Result
					lecteur.Read(serveur.Adresse & "f")
					Assert.True(Bureau.Attendre(Function() lu IsNot Nothing))
					Assert.Equal({"title", "link", "description"}, lu.Elements.Select(Function(t) t.Name))
					Assert.Equal("Chaîne", lu.Elements.GetValueByName("title"))
					Assert.Equal({"Un", "Deux"}, lu.Items.Select(Function(i) i.Title))
					Assert.Equal("http://a/1", lu.Items(0).Elements.GetValueByName("link"))
					Assert.Equal({"title", "description"}, lu.Items(1).Elements.Select(Function(t) t.Name))
				End Sub)
		End Using
	End Sub

	<Fact>
	Public Sub Ouvrir_la_liste_d_une_bande_montre_les_titres_de_son_flux()
		Using serveur As New Serveur(New Dictionary(Of String, String) From {
				{"a", Serveur.Flux("A", "a1", "a2")}, {"b", Serveur.Flux("B", "b1", "b2", "b3")}})
			Bureau.Lancer(serveur.Adresse & "a" & vbCrLf & serveur.Adresse & "b" & vbCrLf,
				Sub()
					Formes.Principal.Show()
					Dim titres = Function() Formes.Flux_Windows.lstItems.Items.Cast(Of String).ToArray()
					' listeForms(3) holds the strip of the second feed line, b, and listeForms(2)
					' holds the strip of the first line, a, as the expected titles show.
					Bureau.Cliquer(Formes.Principal.listeForms(3).TextBox1)
					Assert.True(Bureau.Attendre(Function() titres().Length > 0))
					Assert.Equal({"b1", "b2", "b3"}, titres())
					Assert.Equal("Agrandir/Réduire Horizontalement", Formes.Flux_Windows.ToolTip1.GetToolTip(Formes.Flux_Windows.rightB))
					' The second click on b's strip comes before a's label is clicked, and the
					' list must then show only a's two titles.
					Bureau.Cliquer(Formes.Principal.listeForms(3).TextBox1)
					Bureau.Cliquer(Formes.Principal.listeForms(2).Label1)
					Assert.True(Bureau.Attendre(Function() titres().Length > 0))
					Assert.Equal({"a1", "a2"}, titres())
				End Sub)
		End Using
	End Sub

	<Fact>
	Public Sub Une_adresse_qui_ne_donne_pas_de_RSS_laisse_la_liste_vide()
		Using serveur As New Serveur(New Dictionary(Of String, String) From {
				{"texte", "pas du XML"}, {"page", "<html><body>Pas un flux</body></html>"}})
			' Each of strips 2 to 4 gets one failure: text that is not XML, HTML with no
			' rss/channel, and a missing path that the server answers with 404.
			Bureau.Lancer(serveur.Adresse & "texte" & vbCrLf & serveur.Adresse & "page" & vbCrLf & serveur.Adresse & "absent" & vbCrLf,
				Sub()
					Formes.Principal.Show()
					For bande As Integer = 2 To 4
						Dim avant As Integer = serveur.Reponses
						Bureau.Cliquer(Formes.Principal.listeForms(bande).PictureBox1)
						' Reponses grows once the server has answered. The extra half second gives
						' any completion time to reach the list before the list is checked for
						' emptiness.
						Assert.True(Bureau.Attendre(Function() serveur.Reponses > avant))
						Bureau.Attendre(Function() False, 0.5)
						Assert.True(Formes.Flux_Windows.Visible)
						Assert.Empty(Formes.Flux_Windows.lstItems.Items)
						Bureau.Cliquer(Formes.Principal.listeForms(bande).PictureBox1)
					Next
				End Sub)
		End Using
	End Sub

	<Fact>
	Public Sub Apres_la_fermeture_par_son_bouton_un_clic_sur_une_bande_ouvre_la_liste()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf,
			Sub()
				Formes.Principal.Show()
				Bureau.Cliquer(Formes.Principal.listeForms(2).TextBox1)
				Dim liste As RSS_Info.Flux_Windows = Formes.Flux_Windows
				Assert.True(liste.Visible)
				' PictureBox3 disposes the list, so the next click on the strip must show a new
				' Flux_Windows default instance.
				Bureau.Cliquer(liste.PictureBox3)
				Assert.True(liste.IsDisposed)
				Bureau.Cliquer(Formes.Principal.listeForms(2).TextBox1)
				Assert.True(Formes.Flux_Windows.Visible)
			End Sub)
	End Sub
End Class
