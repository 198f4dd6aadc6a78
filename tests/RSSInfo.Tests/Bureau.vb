''' <summary>
''' Runs a test as the program runs: in a working folder of its own holding the settings, the
''' feed list and the images, with the forms' default instances new.
''' </summary>
Module Bureau

	Public Const Parametres As String = "parametres/parametres_principal.fic"
	Public Const Flux As String = "flux/flux.fic"

	''' <summary>How many message boxes the program showed in the running test.</summary>
	Public Messages As Integer

	Private ReadOnly travaux As New Concurrent.BlockingCollection(Of Action)
	Private fil As Threading.Thread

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
		Dim erreur As Exception = Nothing
		Executer(
			Sub()
				Dim avant As String = Environment.CurrentDirectory
				' A message box is modal: it is counted, then closed, as its user would.
				Dim fermeBoites As New Timer()
				fermeBoites.Interval = 100
				AddHandler fermeBoites.Tick,
					Sub()
						For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
							If f.GetType().Assembly Is GetType(Form).Assembly Then
								Messages += 1
								f.Close()
							End If
						Next
					End Sub
				Messages = 0
				fermeBoites.Start()
				' What the forms let escape, the program's user would see as an error.
				Dim echappee As Threading.ThreadExceptionEventHandler = Sub(s, e) If erreur Is Nothing Then erreur = e.Exception
				AddHandler Application.ThreadException, echappee
				Try
					Environment.CurrentDirectory = dossier
					corps()
				Catch ex As Exception
					If erreur Is Nothing Then erreur = ex
				Finally
					fermeBoites.Dispose()
					RemoveHandler Application.ThreadException, echappee
					' Back to the state of a program that has not started yet.
					Formes.Principal = Nothing
					Formes.FLux_Form = Nothing
					Formes.Flux_Windows = Nothing
					Formes.Flux_Ajout = Nothing
					Formes.Parametres = Nothing
					For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
						f.Dispose()
					Next
					RSS_Info.Public_Variables.flag_ouverture = 0
					Environment.CurrentDirectory = avant
				End Try
			End Sub)
		If erreur IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erreur).Throw()
	End Sub

	''' <summary>
	''' Runs corps on the one thread that shows forms: under Mono, what another thread posts to the
	''' forms goes to the first thread that made one.
	''' </summary>
	Private Sub Executer(ByVal corps As Action)
		If fil Is Nothing Then
			fil = New Threading.Thread(
				Sub()
					For Each travail As Action In travaux.GetConsumingEnumerable()
						travail()
					Next
				End Sub)
			fil.IsBackground = True
			fil.SetApartmentState(Threading.ApartmentState.STA)
			fil.Start()
		End If
		Dim fini As New Threading.ManualResetEventSlim()
		travaux.Add(
			Sub()
				Try
					corps()
				Finally
					fini.Set()
				End Try
			End Sub)
		fini.Wait()
	End Sub

	''' <summary>Lets the forms handle their messages until the condition holds, 10 s at most.</summary>
	Function Attendre(ByVal condition As Func(Of Boolean), Optional ByVal secondes As Double = 10) As Boolean
		Dim fin As Date = Now.AddSeconds(secondes)
		Do Until condition()
			If Now > fin Then Return False
			Application.DoEvents()
			Threading.Thread.Sleep(20)
		Loop
		Return True
	End Function

	''' <summary>The program's forms, as its own code names them.</summary>
	Function Formes() As RSS_Info.My.MyProject.MyForms
		Return RSS_Info.My.MyProject.Forms
	End Function

	''' <summary>A click on a control, as the mouse gives it.</summary>
	Sub Cliquer(ByVal controle As Control)
		Lever(controle, "OnClick", EventArgs.Empty)
	End Sub

	''' <summary>
	''' The pointer put on a point of the screen, then what the mouse gives the control there:
	''' "Down", "Move" or "Up", with the left button held.
	''' </summary>
	Sub Souris(ByVal controle As Control, ByVal evenement As String, ByVal ecran As Point)
		Cursor.Position = ecran
		Dim ici As Point = controle.PointToClient(ecran)
		Lever(controle, "OnMouse" & evenement, New MouseEventArgs(MouseButtons.Left, 1, ici.X, ici.Y, 0))
	End Sub

	''' <summary>A drag with the left button, from one point of the screen to another.</summary>
	Sub Glisser(ByVal controle As Control, ByVal depart As Point, ByVal arrivee As Point)
		Souris(controle, "Down", depart)
		Souris(controle, "Move", arrivee)
		Souris(controle, "Up", arrivee)
	End Sub

	Private Sub Lever(ByVal controle As Control, ByVal methode As String, ByVal e As EventArgs)
		GetType(Control).GetMethod(methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, {e})
	End Sub
End Module
