' Defines the save call that links an address to a CompanyStateLob record by two integer ids and
' reports a Boolean outcome. Both data classes list Companystatelobaddresslink as a known type,
' while the request itself sends only the two ids. Success is omitted from the message when False,
' so a failed save and a response with no Success element read alike.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.SaveLockboxAddress

#Region " Request Data "

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.Companystatelobaddresslink))>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase


        ''' <summary>
        ''' Without an explicit Order, the serializer writes members in alphabetical order, so
        ''' AddressID goes on the wire before CompanystateLobId.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanystateLobId")> Private m_CompanystateLobId As Int32

        ''' <summary>
        ''' An AddressID of 0 is not written; the receiver sees 0 whether it was sent or not.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AddressID")> Private m_AddressID As Int32

        Public Property CompanystateLobId() As Int32
            Get
                Return Me.m_CompanystateLobId
            End Get
            Set(ByVal value As Int32)
                Me.m_CompanystateLobId = value
            End Set
        End Property

        Public Property AddressID() As Int32
            Get
                Return Me.m_AddressID
            End Get
            Set(ByVal value As Int32)
                Me.m_AddressID = value
            End Set
        End Property


    End Class
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.Companystatelobaddresslink))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property


    End Class

#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="SaveLockboxAddress.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveLockboxAddress.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region


End Namespace
