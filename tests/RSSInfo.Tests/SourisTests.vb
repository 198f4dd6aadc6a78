''' <summary>The bar, its strips and the list, moved and resized with the mouse.</summary>
Public Class SourisTests

	<Fact>
	Public Sub La_barre_montre_ses_quatre_boutons()
		Bureau.Lancer("",
			Sub()
				Formes.Principal.Show()
				For Each bouton As ToolStripItem In Formes.Principal.MenuStrip1.Items
					' Each menu item must be shown on the bar itself, not moved to an overflow
					' menu.
					Assert.Equal(ToolStripItemPlacement.Main, bouton.Placement)
				Next
			End Sub)
	End Sub

	<Fact>
	Public Sub Glisser_la_barre_par_sa_poignee_deplace_aussi_la_liste_ouverte()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf,
			Sub()
				Dim barre As RSS_Info.Principal = Formes.Principal
				barre.Show()
				Bureau.Cliquer(barre.listeForms(2).TextBox1)
				Dim liste As Point = Formes.Flux_Windows.Location
				Dim prise As Point = barre.PictureBox1.PointToScreen(New Point(5, 5))
				Bureau.Glisser(barre.PictureBox1, prise, prise + New Size(60, 30))
				' The settings put the bar at 40,60, so dragging its handle by 60,30 leaves it at
				' 100,90, and the open list moves by the same offset.
				Assert.Equal(New Point(100, 90), barre.Location)
				Assert.Equal(liste + New Size(60, 30), Formes.Flux_Windows.Location)
				' Pushed past the top edge: the bar stops there, and the list reopens under its strip.
				prise = barre.PictureBox1.PointToScreen(New Point(5, 5))
				Bureau.Glisser(barre.PictureBox1, prise, New Point(prise.X, 0))
				Assert.Equal(New Point(100, 0), barre.Location)
				Bureau.Cliquer(barre.listeForms(2).TextBox1)
				Bureau.Cliquer(barre.listeForms(2).TextBox1)
				' Reopened with two clicks, the list sits 49 px under the bar's top, at 100,49.
				Assert.Equal(barre.Location + New Size(0, 49), Formes.Flux_Windows.Location)
			End Sub)
	End Sub

	<Fact>
	Public Sub Une_bande_glissee_se_pose_sur_une_ligne_meme_sans_appui_avant()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf & "http://127.0.0.1/b" & vbCrLf & "http://127.0.0.1/c" & vbCrLf,
			Sub()
				Formes.Principal.Show()
				Dim bande As FLux_Form = Formes.Principal.listeForms(2)
				Dim prise As Point = bande.PointToScreen(New Point(100, 20))
				Bureau.Glisser(bande, prise, prise + New Size(0, 200))
				' A 200 px drag down from row 0 ends at Y 50, not 200, and a 100 px drag back up
				' ends at 0. Strips settle on rows, which the later check takes as multiples of
				' 25.
				Assert.Equal(New Point(0, 50), bande.Location)
				prise = bande.PointToScreen(New Point(100, 20))
				Bureau.Glisser(bande, prise, prise - New Size(0, 100))
				Assert.Equal(New Point(0, 0), bande.Location)
				' The left button still held from a press elsewhere, as Mono may report it.
				Bureau.Souris(Formes.Principal.listeForms(3), "Move", prise)
				' Whatever the Move does to strip 3, its Y must still be a whole row.
				Assert.Equal(0, Formes.Principal.listeForms(3).Location.Y Mod 25)
				' Made narrow, then dragged into the middle row: the others keep their rows.
				Dim milieu As FLux_Form = Formes.Principal.listeForms(4)
				prise = milieu.rightB.PointToScreen(New Point(1, 5))
				Bureau.Glisser(milieu.rightB, prise, New Point(Formes.Principal.Left + 100, prise.Y))
				prise = milieu.PointToScreen(New Point(30, 20))
				Bureau.Glisser(milieu, prise, prise - New Size(0, 15))
				' Strip 4 is narrowed by dragging its right handle to 100 px from the bar's left
				' and then raised 15 px. It is expected between rows, at Y 26 to 49, while strips
				' 2 and 3 stay at 0 and 50.
				Assert.InRange(milieu.Location.Y, 26, 49)
				Assert.Equal(New Point(0, 0), bande.Location)
				Assert.Equal(New Point(0, 50), Formes.Principal.listeForms(3).Location)
			End Sub)
	End Sub

	<Fact>
	Public Sub La_poignee_d_une_bande_se_voit_et_sa_largeur_se_cale_au_relacher()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf,
			Sub()
				Dim barre As RSS_Info.Principal = Formes.Principal
				barre.Show()
				Dim bande As FLux_Form = barre.listeForms(2)
				Assert.True(barre.RectangleToScreen(barre.ClientRectangle).Contains(bande.rightB.RectangleToScreen(bande.rightB.ClientRectangle)))
				' Each case pairs a target x, measured from the bar's left, with the expected
				' width, which snaps rather than following the pointer: 150 gives 185, 100 gives
				' 92 and 20 gives 37.
				For Each cas As Integer() In {New Integer() {150, 185}, New Integer() {100, 92}, New Integer() {20, 37}}
					Dim prise As Point = bande.rightB.PointToScreen(New Point(1, 5))
					Bureau.Glisser(bande.rightB, prise, New Point(barre.Left + cas(0), prise.Y))
					Assert.Equal(cas(1), bande.Width)
				Next
				' At 37 the list shows its own close button and menu.
				Bureau.Cliquer(bande.PictureBox1)
				Assert.True(Formes.Flux_Windows.PictureBox3.Visible)
				Assert.True(Formes.Flux_Windows.Panel1.Visible)
				' Moved 40 px right, its width is measured from its own left edge.
				Dim depart As Point = bande.PointToScreen(New Point(30, 20))
				Bureau.Glisser(bande, depart, depart + New Size(40, 0))
				depart = bande.rightB.PointToScreen(New Point(1, 5))
				Bureau.Glisser(bande.rightB, depart, New Point(barre.Left + 40 + 100, depart.Y))
				' The release point is 40 + 100 px from the bar's left, and the resulting width of
				' 92 matches the 100 case above.
				Assert.Equal(92, bande.Width)
			End Sub)
	End Sub

	<Fact>
	Public Sub Les_poignees_de_la_liste_se_voient_et_la_redimensionnent()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf,
			Sub()
				Formes.Principal.Show()
				Bureau.Cliquer(Formes.Principal.listeForms(2).TextBox1)
				Dim liste As RSS_Info.Flux_Windows = Formes.Flux_Windows
				For Each poignee As Control In {liste.rightB, liste.DownB}
					' Both handles must lie inside the list's client area.
					Assert.True(liste.ClientRectangle.Contains(poignee.Bounds), poignee.Name)
				Next
				Dim prise As Point = liste.rightB.PointToScreen(New Point(1, 5))
				Bureau.Glisser(liste.rightB, prise, New Point(liste.Left + 560, prise.Y))
				Assert.Equal(560, liste.Width)
				prise = liste.DownB.PointToScreen(New Point(5, 1))
				Bureau.Glisser(liste.DownB, prise, New Point(prise.X, liste.Top + 200))
				' Dragging the right handle to 560 px from the list's left gives exactly that
				' width, and dragging the lower handle to 200 px from its top gives exactly that
				' height.
				Assert.Equal(200, liste.Height)
			End Sub)
	End Sub
End Class
