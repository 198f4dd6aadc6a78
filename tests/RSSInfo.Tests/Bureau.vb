''' <summary>
''' Runs a test as the program runs: in a working folder of its own holding the settings, the
''' feed list and the images, on a thread of its own, so that the forms' default instances are new.
''' </summary>
Module Bureau

	Public Const Parametres As String = "parametres/parametres_principal.fic"
	Public Const Flux As String = "flux/flux.fic"

	Sub Lancer(ByVal fluxFic As String, ByVal corps As Action, Optional ByVal parametresFic As String = "1" & vbCrLf & "40" & vbCrLf & "60" & vbCrLf)
		Dim dossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "rssinfo-" & Guid.NewGuid().ToString("N"))
		Dim images As String = IO.Path.Combine(dossier, "images")
		IO.Directory.CreateDirectory(IO.Path.Combine(dossier, "parametres"))
		IO.Directory.CreateDirectory(IO.Path.Combine(dossier, "flux"))
		IO.Directory.CreateDirectory(images)
		IO.File.WriteAllText(IO.Path.Combine(dossier, Parametres), parametresFic)
		IO.File.WriteAllText(IO.Path.Combine(dossier, Flux), fluxFic)
		For Each image As String In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "images"))
			IO.File.Copy(image, IO.Path.Combine(images, IO.Path.GetFileName(image)))
		Next
		Dim avant As String = Environment.CurrentDirectory
		Dim erreur As Exception = Nothing
		Dim fil As New Threading.Thread(
			Sub()
				Try
					Environment.CurrentDirectory = dossier
					corps()
				Catch ex As Exception
					erreur = ex
				Finally
					For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
						f.Dispose()
					Next
					FileClose()
					Environment.CurrentDirectory = avant
				End Try
			End Sub)
		fil.SetApartmentState(Threading.ApartmentState.STA)
		fil.Start()
		fil.Join()
		If erreur IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erreur).Throw()
	End Sub

	''' <summary>Lets the forms handle their messages until the condition holds, 10 s at most.</summary>
	Function Attendre(ByVal condition As Func(Of Boolean)) As Boolean
		Dim fin As Date = Now.AddSeconds(10)
		Do Until condition()
			If Now > fin Then Return False
			Application.DoEvents()
			Threading.Thread.Sleep(20)
		Loop
		Return True
	End Function

	''' <summary>The program's forms, as its own code names them on this thread.</summary>
	Function Formes() As RSS_Info.My.MyProject.MyForms
		Return RSS_Info.My.MyProject.Forms
	End Function

	''' <summary>A click on a control, as the mouse gives it.</summary>
	Sub Cliquer(ByVal controle As Control)
		GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, {EventArgs.Empty})
	End Sub

	Function Lignes(ByVal fichier As String) As String()
		Return IO.File.ReadAllLines(fichier)
	End Function
End Module
