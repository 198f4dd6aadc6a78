''' <summary>An HTTP server on 127.0.0.1, on a free port, that answers each path with its text.</summary>
Class Serveur
	Implements IDisposable

	Private ReadOnly ecoute As New Net.HttpListener()
	Private ReadOnly pages As Dictionary(Of String, String)
	Public ReadOnly Adresse As String
	''' <summary>How many requests were answered.</summary>
	Public Reponses As Integer

	Sub New(ByVal pages As Dictionary(Of String, String))
		Me.pages = pages
		Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
		libre.Start()
		Adresse = "http://127.0.0.1:" & CType(libre.LocalEndpoint, Net.IPEndPoint).Port & "/"
		libre.Stop()
		ecoute.Prefixes.Add(Adresse)
		ecoute.Start()
		Dim fil As New Threading.Thread(AddressOf Servir)
		fil.IsBackground = True
		fil.Start()
	End Sub

	Private Sub Servir()
		Try
			Do
				Dim requete As Net.HttpListenerContext = ecoute.GetContext()
				Dim texte As String = Nothing
				If Not pages.TryGetValue(requete.Request.Url.AbsolutePath.TrimStart("/"c), texte) Then requete.Response.StatusCode = 404
				Dim octets As Byte() = Text.Encoding.UTF8.GetBytes(If(texte, ""))
				requete.Response.OutputStream.Write(octets, 0, octets.Length)
				requete.Response.Close()
				Threading.Interlocked.Increment(Reponses)
			Loop
		Catch ex As Exception
			' Closing the listener ends the loop.
		End Try
	End Sub

	Sub Dispose() Implements IDisposable.Dispose
		ecoute.Close()
	End Sub

	''' <summary>An RSS 2.0 document whose channel has this title and one item a title.</summary>
	Shared Function Flux(ByVal titre As String, ByVal ParamArray items As String()) As String
		Dim texte As String = "<?xml version=""1.0"" encoding=""utf-8""?><rss version=""2.0""><channel><title>" & titre & "</title>"
		For Each item As String In items
			texte &= "<item><title>" & item & "</title></item>"
		Next
		Return texte & "</channel></rss>"
	End Function
End Class
