' Links a user id to an agency id with a relation type id, marked with IdField. Each setter passes
' its value to SetFieldValue with the property name and True. The class has no string fields and
' no serialization hooks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Lookup
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <IdField()> _
    Public Class GetUserAgency
        Inherits InsObject

#Region "Public Properties"

#Region "Property:  UsersId"
        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property
        ''' <summary>
        ''' An id of 0 is omitted when serialized and reads back as 0.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Int32

#End Region

#Region "Property:  AgencyId"
        Public Property AgencyId As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Int32

#End Region

#Region "Property:  UserAgencyRelationTypeId"
        Public Property UserAgencyRelationTypeId As Int32
            Get
                Return m_UserAgencyRelationTypeId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_UserAgencyRelationTypeId, value, "UserAgencyRelationTypeId", True)
            End Set
        End Property
        ''' <summary>
        ''' Has no DataMember attribute, so data-contract serialization leaves this value out and a
        ''' deserialized instance holds 0 here whatever the sender had.
        ''' </summary>
        Private m_UserAgencyRelationTypeId As Int32

#End Region

#End Region

#Region "Constructors"

        Public Sub New()
            MyBase.New()

        End Sub

#End Region

    End Class
End Namespace
