Namespace RSS
	''' <summary>Downloads and reads an RSS 2.0 feed (rss/channel/item)</summary>
	Public Class RssReader
		''' <summary>Raised on the thread that called Read, once the feed is read</summary>
		Public Event Completed(ByVal Sender As Object, ByVal e As CompletedEventArgs)

		''' <summary>Contains the feed that was read</summary>
		Public Class CompletedEventArgs
			Inherits EventArgs
			Private _Result As RssFeed

			Public Sub New(ByVal Result As RssFeed)
				_Result = Result
			End Sub

			Public ReadOnly Property Result() As RssFeed
				Get
					Return _Result
				End Get
			End Property
		End Class

		''' <summary>Starts downloading the feed off the calling thread</summary>
		''' <param name="Url">Address of the feed</param>
		''' <remarks>A feed that cannot be fetched or read as RSS raises nothing.</remarks>
		Public Sub Read(ByVal Url As String)
			Dim Client As New Net.WebClient()
			AddHandler Client.DownloadDataCompleted, AddressOf Client_DownloadDataCompleted
			Client.DownloadDataAsync(New Uri(Url))
		End Sub

		Private Sub Client_DownloadDataCompleted(ByVal sender As Object, ByVal e As Net.DownloadDataCompletedEventArgs)
			CType(sender, Net.WebClient).Dispose()
			If e.Error IsNot Nothing Then Exit Sub
			Dim Doc As New Xml.XmlDocument()
			Try
				' Loading the bytes lets the XML declaration choose the encoding.
				Doc.Load(New IO.MemoryStream(e.Result))
			Catch ex As Xml.XmlException
				Exit Sub
			End Try
			Dim Channel As Xml.XmlNode = Doc.SelectSingleNode("/rss/channel")
			If Channel Is Nothing Then Exit Sub
			Dim Items As New Generic.List(Of RssItem)
			For Each Node As Xml.XmlNode In Channel.SelectNodes("item")
				Items.Add(New RssItem(ReadTags(Node)))
			Next
			RaiseEvent Completed(Me, New CompletedEventArgs(New RssFeed(ReadTags(Channel), New RssItemsCollection(Items))))
		End Sub

		''' <summary>The child elements of Node, items left out, as tags</summary>
		Private Shared Function ReadTags(ByVal Node As Xml.XmlNode) As RssTagsCollection
			Dim Tags As New Generic.List(Of RssTag)
			For Each Child As Xml.XmlNode In Node.SelectNodes("*[name() != 'item']")
				Tags.Add(New RssTag(Child.Name, Child.InnerText))
			Next
			Return New RssTagsCollection(Tags)
		End Function
	End Class
End Namespace
