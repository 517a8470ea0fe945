' Defines the messages for deleting a payment profile. The request carries customer and payment
' profile identifiers, a default-profile flag, and client and policy numbers, and the response
' reports success. RequestData and ResponseData are the message bodies, and Request and Response
' bind them to the generic message bases under fixed wrapper names. Serialization reads and writes
' the private fields, so the property accessors play no part when a message is read or written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace EFTService.DeletePaymentProfile
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase
    ''' <summary>
    ''' The data contract serializer reads and writes this private field directly rather than
    ''' through the property. With EmitDefaultValue False, a Nothing value is left out of the
    ''' message.
    ''' </summary>
    <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
    Private m_CustomerProfileId As String
    <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
    Private m_PaymentProfileId As String
    ''' <summary>
    ''' Because default values are not emitted, False is never written. The receiver still reads
    ''' False, so sending False and leaving the member out look the same.
    ''' </summary>
    <DataMember(Name:="IsDefaultPaymentProfile", EmitDefaultValue:=False)>
    Private m_IsDefaultPaymentProfile As Boolean
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
    Private m_ClientId As Integer
    ''' <summary>
    ''' A PolicyId of 0, like a ClientId of 0, is left out and arrives as 0.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer


    Public Property CustomerProfileId As String
        Get
            Return Me.m_CustomerProfileId
        End Get
        Set(value As String)
            Me.m_CustomerProfileId = value
        End Set
    End Property

    Public Property PaymentProfileId As String
        Get
            Return Me.m_PaymentProfileId
        End Get
        Set(value As String)
            Me.m_PaymentProfileId = value
        End Set
    End Property

    Public Property IsDefaultPaymentProfile As Boolean
        Get
            Return Me.m_IsDefaultPaymentProfile
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsDefaultPaymentProfile = value
        End Set
    End Property

    Public Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
        Set(value As Integer)
            Me.m_ClientId = value
        End Set
    End Property

    Public Property PolicyId As Integer
        Get
            Return Me.m_PolicyId
        End Get
        Set(value As Integer)
            Me.m_PolicyId = value
        End Set
    End Property

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub
End Class


<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    Public Property Success As Boolean
        Get
            Return Me.m_Success
        End Get
        Set(value As Boolean)
            Me.m_Success = value
        End Set
    End Property

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub
End Class

''' <summary>
''' WrapperName sets the name of the SOAP body wrapper element, and client and service must agree on
''' it exactly.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="DeletePaymentProfile.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="DeletePaymentProfile.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
