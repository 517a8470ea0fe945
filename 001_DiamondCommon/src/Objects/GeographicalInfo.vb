' Two plain data holders describe a state or province and a country, each filled entirely by its
' constructor and linked through a shared CountryId value.
Namespace Objects

	Friend Class StateInfo
		Inherits InsObject

		Public StateId As Integer
		Public StateName As String
		Public State As String
		Public CountryId As Integer


		''' <summary>
		''' The abbreviation argument is stored in State, not in StateName.
		''' </summary>
		Public Sub New(stateId As Integer, stateAbbreviation As String, stateName As String, countryId As Integer)
			Me.StateId = stateId
			State = stateAbbreviation
			Me.StateName = stateName
			Me.CountryId = countryId
		End Sub
	End Class

	Friend Class CountryInfo
		Inherits InsObject

		Public CountryId As Integer
		Public CountryAbbr As String
		Public CountryName As String

		Public Sub New(countryId As Integer, countryAbbreviation As String, countryName As String)
			Me.CountryId = countryId
			Me.CountryName = countryName
			Me.CountryAbbr = countryAbbreviation
		End Sub
	End Class
End Namespace
