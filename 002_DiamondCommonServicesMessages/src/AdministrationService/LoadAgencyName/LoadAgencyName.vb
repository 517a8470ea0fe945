' Defines messages that look up a name for an agency. The request carries the agency id and a
' name-address source id, and the response carries one Name object.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgencyName
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        ''' <summary>
        ''' Sent only when nonzero, so with both ids at 0 the request body carries neither element.
        ''' </summary>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Private m_NameAddressSourceId As Integer

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The field is called m_AgencyName, but its wire name is Name, matching the property. Code
        ''' reading the XML sees Name, and renaming the field would not alter the message.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_AgencyName As Name

        Public Property Name() As Name
            Get
                Return m_AgencyName
            End Get
            Set(ByVal value As Name)
                m_AgencyName = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadAgencyName.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyName.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
