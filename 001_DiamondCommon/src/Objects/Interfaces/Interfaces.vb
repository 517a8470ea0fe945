' Defines two value holders, State and Country, each derived from InsObject and filled entirely by
' its constructor. A State points to its country only through CountryId; nothing here checks that
' such a Country exists.
Imports Diamond.Common.Attributes

#Region "State Interface"

Namespace Objects.Interfaces

    Public Class State
        Inherits InsObject

        ''' <summary>
        ''' The parameter order (id, abbreviation, name, country id) differs from the property
        ''' order, so positional callers must follow this list.
        ''' </summary>
        Sub New(stateId As Integer, state As String, stateName As String, countryId As Integer)
            Me.State = state
            Me.StateName = stateName
            Me.StateId = stateId
            Me.CountryId = countryId
        End Sub

        Public Property State As String
        Public Property StateName As String
        Public Property StateId As Integer
        Public Property CountryId As Integer

    End Class

#End Region

#Region "Country Interface"

    Public Class Country

        Inherits InsObject

        ''' <summary>
        ''' Unlike State, Country takes its id as the first argument and has no link to other
        ''' objects.
        ''' </summary>
        Sub New(countryId As Integer, countryAbbr As String, countryName As String)
            Me.CountryId = countryId
            Me.CountryAbbr = countryAbbr
            Me.CountryName = countryName
        End Sub

        Public Property CountryId As Integer
        Public Property CountryAbbr As String
        Public Property CountryName As String

    End Class

#End Region


End Namespace
