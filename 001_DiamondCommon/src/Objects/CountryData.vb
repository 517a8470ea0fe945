Imports System.Collections.Concurrent

Namespace Objects

	''' <summary>
	''' Process-wide lookup of the countries and states, filled from the Country table
	''' (country_id, countryabbr, countryname) and the State table (state_id, state, statename,
	''' country_id) through Utility.SetCountries and Utility.SetStates. Each Set replaces the whole
	''' list. A lookup that finds nothing returns Nothing, or 0 for a country id.
	''' </summary>
	Friend NotInheritable Class CountryData

		Private Shared m_Countries As New ConcurrentDictionary(Of Integer, CountryInfo)
		Private Shared m_States As New ConcurrentDictionary(Of Integer, StateInfo)

		Private Sub New()
		End Sub

		Public Shared Sub SetCountries(ByVal countryData As DataTable)
			Dim countries As New ConcurrentDictionary(Of Integer, CountryInfo)
			For Each row As DataRow In countryData.Rows
				Dim id As Integer = CInt(row("country_id"))
				countries(id) = New CountryInfo(id, TextOf(row, "countryabbr"), TextOf(row, "countryname"))
			Next
			m_Countries = countries
		End Sub

		Public Shared Sub SetStates(ByVal stateData As DataTable)
			Dim states As New ConcurrentDictionary(Of Integer, StateInfo)
			For Each row As DataRow In stateData.Rows
				Dim id As Integer = CInt(row("state_id"))
				Dim countryId As Integer = If(row.Table.Columns.Contains("country_id") AndAlso Not IsDBNull(row("country_id")), CInt(row("country_id")), 0)
				states(id) = New StateInfo(id, TextOf(row, "state"), TextOf(row, "statename"), countryId)
			Next
			m_States = states
		End Sub

		Public Shared Function GetCountryData(ByVal countryId As Integer) As CountryInfo
			Dim country As CountryInfo = Nothing
			m_Countries.TryGetValue(countryId, country)
			Return country
		End Function

		''' <summary>
		''' The state of that id, when it belongs to the country (a country id of 0 or less
		''' accepts any country).
		''' </summary>
		Public Shared Function GetStateData(ByVal countryId As Integer, ByVal stateId As Integer) As StateInfo
			Dim state As StateInfo = Nothing
			If m_States.TryGetValue(stateId, state) AndAlso (countryId <= 0 OrElse state.CountryId = countryId) Then Return state
			Return Nothing
		End Function

		Public Shared Function GetCountryIdFromStateId(ByVal stateId As Integer) As Integer
			Dim state As StateInfo = Nothing
			If m_States.TryGetValue(stateId, state) Then Return state.CountryId
			Return 0
		End Function

		Private Shared Function TextOf(ByVal row As DataRow, ByVal columnName As String) As String
			If Not row.Table.Columns.Contains(columnName) OrElse IsDBNull(row(columnName)) Then Return String.Empty
			Return row(columnName).ToString().Trim()
		End Function

	End Class
End Namespace
