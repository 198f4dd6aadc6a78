' Holds one name/value pair, set once in the constructor and exposed through read-only properties;
' RssTagsCollection matches these names case-insensitively when searching.
Namespace RSS
	''' <summary>Contains the "Name" and "Value" properties</summary>
	Public Class RssTag
		Private _Name As String
		Private _Value As String

		Public Sub New(ByVal Name As String, ByVal Value As String)
			_Name = Name
			_Value = Value
		End Sub

		Public ReadOnly Property Name() As String
			Get
				Return _Name
			End Get
		End Property

		Public ReadOnly Property Value() As String
			Get
				Return _Value
			End Get
		End Property
	End Class
End Namespace
