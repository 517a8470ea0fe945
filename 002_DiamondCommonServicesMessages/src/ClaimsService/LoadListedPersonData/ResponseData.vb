' Returns one ListedPersonData plus a Found flag.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadListedPersonData
<DataContract(), KnownType(GetType(ListedPersonData))> _
Public Class ResponseData
    Inherits ResponseDataBase
#Region "Protected Local Fields"
    <DataMember(Name:="ListedPersonData", EmitDefaultValue:=False)> _
    Protected m_ListedPersonData As ListedPersonData
    ''' <summary>
    ''' Found is not emitted when False, so a receiver gets False both for a not-found result and
    ''' for a message that leaves the flag out.
    ''' </summary>
    <DataMember(Name:="Found", EmitDefaultValue:=False)> _
    Protected m_Found As Boolean
#End Region
#Region "Public Properties"

    Public Property ListedPersonData As ListedPersonData
        Get
            ' A missing object is replaced by a new empty one on read, so check Found, not
            ' Nothing, to tell whether a person came back.
            If m_ListedPersonData Is Nothing Then _
                m_ListedPersonData = New ListedPersonData
            Return m_ListedPersonData
        End Get
        Set(value As ListedPersonData)
            m_ListedPersonData = value
        End Set
    End Property

    Public Property Found() As Boolean
        Get
            Return Me.m_Found
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Found = Value
        End Set
    End Property

#End Region

End Class
End Namespace
