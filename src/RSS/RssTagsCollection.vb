Namespace RSS
	''' <summary>Contains the list of Tags (like title, link or description, used for channel and items)</summary>
	Public Class RssTagsCollection
		Inherits ObjectModel.ReadOnlyCollection(Of RssTag)

		Public Sub New(ByVal BaseList As Generic.List(Of RssTag))
			MyBase.New(BaseList)
		End Sub

		''' <summary>Find a specific Tag</summary>
		''' <param name="TagName">Name of the Tag (not case sensitive)</param>
		Public Function GetTagByName(ByVal TagName As String) As RssTag
			' With duplicate names, the first tag in list order wins.
			For Each T As RssTag In Me
				' ToLower uses the current culture; a Nothing name on either side throws.
				If T.Name.ToLower = TagName.ToLower Then
					Return T
				End If
			Next
			' Nothing when absent, so callers must check before reading Value.
			Return Nothing
		End Function

		''' <summary>Get the "Value" of a Tag</summary>
		''' <param name="TagName">Name of the Tag (not case sensitive)</param>
		''' <param name="DefaultValue">Value to return if the Tag isn't found</param>
		Public Function GetValueByName(ByVal TagName As String, ByVal DefaultValue As String) As String
			For Each T As RssTag In Me
				If T.Name.ToLower = TagName.ToLower Then
					Return T.Value
				End If
			Next
			' Returned only when no tag matches; a found tag with an empty value still wins.
			Return DefaultValue
		End Function

		''' <summary>Get the "Value" of a Tag</summary>
		''' <param name="TagName">Name of the Tag (not case sensitive)</param>
		''' <returns>"Value" of the Tag if found, or an empty String ("") else</returns>
		Public Function GetValueByName(ByVal TagName As String) As String
			For Each T As RssTag In Me
				If T.Name.ToLower = TagName.ToLower Then
					Return T.Value
				End If
			Next
			' An empty result cannot tell a missing tag from an empty one.
			Return ""
		End Function

	End Class
End Namespace
