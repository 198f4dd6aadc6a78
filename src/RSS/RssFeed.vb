Namespace RSS
	''' <summary>Contains the tags of the channel and its items</summary>
	Public Class RssFeed
		Private _Elements As RssTagsCollection
		Private _Items As RssItemsCollection

		Public Sub New(ByVal Elements As RssTagsCollection, ByVal Items As RssItemsCollection)
			_Elements = Elements
			_Items = Items
		End Sub

		''' <summary>The channel's own tags (title, link, description...), items left out</summary>
		Public ReadOnly Property Elements() As RssTagsCollection
			Get
				Return _Elements
			End Get
		End Property

		''' <summary>The items, in the order of the feed</summary>
		Public ReadOnly Property Items() As RssItemsCollection
			Get
				Return _Items
			End Get
		End Property
	End Class
End Namespace
