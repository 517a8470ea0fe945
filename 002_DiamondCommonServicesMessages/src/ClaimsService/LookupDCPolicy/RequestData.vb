' Sends a DCLookupResult as the search criteria for a DC policy lookup.
Imports Diamond.Common.Objects.Claims.DC

Namespace ClaimsService.LookupDCPolicy

    <Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        <runtime.serialization.datamember(name:="SearchCriteria", emitdefaultvalue:=false)> Private m_SearchCriteria As DCLookupResult
        Public Property SearchCriteria As DCLookupResult
            Get
                ' Reading the property creates an empty DCLookupResult when none is set, so
                ' callers never get Nothing. Serialization reads the field, so an untouched
                ' criteria object stays Nothing and is omitted.
                If m_SearchCriteria Is Nothing Then m_SearchCriteria = New DCLookupResult
                Return m_SearchCriteria
            End Get
            Set(value As DCLookupResult)
                m_SearchCriteria = value
            End Set
        End Property
        
    End Class

End Namespace
