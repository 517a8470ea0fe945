' Carries a user's link to an agency as a serializable object: user, agency, agency group and user
' category ids, a view-group flag, and a list of secondary agency ids. Each scalar setter hands
' the change, with the property name, to the inherited SetFieldValue. The list is exposed
' read-only and created on first read, so callers add to it in place rather than replacing it.
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class UserAgency
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue False on every member here means False, 0 and a Nothing list are
        ''' omitted when written, and a missing element reads back as that same default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Viewgroup")>
        Protected m_Viewgroup As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="UsercategoryId")>
        Protected m_UsercategoryId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="AgencyId")>
        Protected m_AgencyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="UsersId")>
        Protected m_UsersId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="AgencyGroupId")>
        Protected m_AgencyGroupId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="SecondaryAgencyIDs")>
        Protected m_SecondaryAgencyIDs As List(Of IdValue)

        Public Sub New()
        End Sub

        Public Property Viewgroup() As Boolean
            Get
                Return m_Viewgroup
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Viewgroup, value, "Viewgroup")
            End Set
        End Property

        Public Property UsercategoryId() As Integer
            Get
                Return m_UsercategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsercategoryId, value, "UsercategoryId")
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId")
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property AgencyGroupId() As Integer
            Get
                Return m_AgencyGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyGroupId, value, "AgencyGroupId")
            End Set
        End Property

        ''' <summary>
        ''' Has no setter, and changes to the list's contents go straight to the list without
        ''' passing through SetFieldValue.
        ''' </summary>
        Public ReadOnly Property SecondaryAgencyIDs() As List(Of IdValue)
            Get
                ' The field is Nothing after construction and after reading data with no
                ' SecondaryAgencyIDs element; the first read creates an empty list. Once created,
                ' an empty list is no longer a default value, so it is written out as an empty
                ' element.
                If m_SecondaryAgencyIDs Is Nothing Then
                    m_SecondaryAgencyIDs = New List(Of IdValue)
                End If
                Return m_SecondaryAgencyIDs
            End Get
        End Property

    End Class
End Namespace
