Option Strict On


Namespace SecurityService.ClientHasUserAssociated

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.ClientHasUserAssociated
    ''' Class:      Request
    ''' <summary>
    ''' This class represents the request message for ClientHasUserAssociated.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="ClientHasUserAssociated.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.ClientHasUserAssociated
    ''' Class:      RequestData
    ''' <summary>
    ''' This class represents the request data for ClientHasUserAssociated.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    <Runtime.Serialization.KnownType(GetType(Objects.InsDateTime))>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' An Integer member equal to 0 is omitted under EmitDefaultValue:=False and read back as
        ''' 0, so a ClientId of 0 and a missing ClientId look the same to the receiver. The Name
        ''' string is the element name callers send and must stay as it is.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClientId", EmitDefaultValue:=False)> Private m_ClientId As Integer

        ''' <summary>
        ''' Gets or sets a ClientId
        ''' </summary>
        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(value As Integer)
                m_ClientId = value
            End Set
        End Property
    End Class

#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.ClientHasUserAssociated
    ''' Class:      Response
    ''' <summary>
    ''' This class represents the response message for ClientHasUserAssociated.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="ClientHasUserAssociated.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.ClientHasUserAssociated
    ''' Class:      ResponseData
    ''' <summary>
    ''' This class represents the response data for ClientHasUserAssociated.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' Only True is ever written. A reply without the element deserializes as False, so "no
        ''' association" and an absent answer cannot be told apart.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="HasAssociation", EmitDefaultValue:=False)> Private m_HasAssociation As Boolean

        ''' <summary>
        ''' Gets or sets a HasAssociation
        ''' </summary>
        Public Property HasAssociation As Boolean
            Get
                Return m_HasAssociation
            End Get
            Set(value As Boolean)
                m_HasAssociation = value
            End Set
        End Property
    End Class

#End Region

End Namespace
