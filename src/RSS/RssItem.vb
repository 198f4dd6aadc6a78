Namespace RSS
	''' <summary>Contains the tags of one item of the feed</summary>
	Public Class RssItem
		Private _Elements As RssTagsCollection

		Public Sub New(ByVal Elements As RssTagsCollection)
			_Elements = Elements
		End Sub

		''' <summary>Value of the "title" tag, or "" if the item has none</summary>
		Public ReadOnly Property Title() As String
			Get
				Return _Elements.GetValueByName("title")
			End Get
		End Property

		Public ReadOnly Property Elements() As RssTagsCollection
			Get
				Return _Elements
			End Get
		End Property
	End Class
End Namespace
