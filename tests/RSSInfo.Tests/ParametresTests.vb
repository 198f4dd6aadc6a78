''' <summary>
''' Drives the settings dialog opened from the bar's menu. Applying a theme rewrites the settings
''' file as the theme code followed by the two position values, and it recolours the bar and any
''' strip, both with no feed and with one. The dialog also has to reopen and be cancelled twenty
''' times in a row, and the menu's Quitter disposes the bar.
''' </summary>
Public Class ParametresTests

	<Fact>
	Public Sub Appliquer_un_theme_enregistre_son_code_et_garde_la_position()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf,
			Sub()
				Formes.Principal.Show()
				Formes.Principal.ParamétresToolStripMenuItem1.PerformClick()
				Formes.Parametres.Button2.PerformClick()
				Assert.Equal({"1", "40", "60"}, IO.File.ReadAllLines(Bureau.Parametres))
				' Vert Bleu is saved as code 5 and shown as Teal, while 40 and 60 stay as Lancer
				' wrote them.
				Formes.Parametres.ComboBox1.Text = "Vert Bleu"
				Formes.Parametres.Button2.PerformClick()
				Assert.Equal({"5", "40", "60"}, IO.File.ReadAllLines(Bureau.Parametres))
				Assert.Equal(Color.Teal, Formes.Principal.BackColor)
				Assert.Equal(Color.Teal, Formes.Principal.listeForms(2).BackColor)
			End Sub)
		' With no feed, so no strip, on the bar.
		Bureau.Lancer("",
			Sub()
				Formes.Principal.Show()
				Formes.Principal.ParamétresToolStripMenuItem1.PerformClick()
				Formes.Parametres.ComboBox1.Text = "Vert Bleu"
				Formes.Parametres.Button2.PerformClick()
				Assert.Equal({"5", "40", "60"}, IO.File.ReadAllLines(Bureau.Parametres))
				Assert.Equal(Color.Teal, Formes.Principal.BackColor)
			End Sub)
	End Sub

	<Fact>
	Public Sub Parametres_s_ouvre_bien_des_fois_de_suite()
		Bureau.Lancer("http://127.0.0.1/a" & vbCrLf & "http://127.0.0.1/b" & vbCrLf,
			Sub()
				Formes.Principal.Show()
				For fois As Integer = 1 To 20
					Formes.Principal.ParamétresToolStripMenuItem1.PerformClick()
					Assert.Equal("1", RSS_Info.Public_Variables.data_principal(1))
					Formes.Parametres.Button1.PerformClick()
				Next
			End Sub)
	End Sub

	<Fact>
	Public Sub Options_Quitter_ferme_la_barre()
		Bureau.Lancer("",
			Sub()
				Dim barre As RSS_Info.Principal = Formes.Principal
				barre.Show()
				barre.QuitterToolStripMenuItem.PerformClick()
				Assert.True(barre.IsDisposed)
			End Sub)
	End Sub
End Class
