Namespace RSS
	''' <summary>Contains the list of items of the feed.</summary>
	Public Class RssItemsCollection
		Inherits ObjectModel.ReadOnlyCollection(Of RssItem)

		''' <summary>
		''' Wraps BaseList without copying it, so later changes to that list show here.
		''' </summary>
		Public Sub New(ByVal BaseList As Generic.List(Of RssItem))
			MyBase.New(BaseList)
		End Sub

	End Class
End Namespace
