' Defines messages that send an agency id and return a single Address object.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadPrimaryAgencyAddress
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted from the request and read back as 0.
        ''' </summary>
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
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The field name differs from the wire name Address. A Nothing address is omitted, and the
        ''' receiver's property stays Nothing.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_AgencyAddress As Address

        Public Property Address() As Address
            Get
                Return m_AgencyAddress
            End Get
            Set(ByVal value As Address)
                m_AgencyAddress = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadPrimaryAgencyAddress.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadPrimaryAgencyAddress.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
