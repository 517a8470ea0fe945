' Defines the request and response for saving an EFT token. The request pairs a client, policy,
' policy image and billing account with a customer profile identifier, a new payment profile
' identifier and an account number. The response returns a success flag and a PrintGUID string.
' Unlike SaveCustomerAndPaymentProfiles, it has no nested bank account object, and the account
' number travels as a single string.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace EFTService.SaveEFTToken
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Each DataMember sits on a private field, so the serializer fills the fields directly. Any
    ''' logic later added to the property setters would not run when a message is read.
    ''' </summary>
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
    Private m_ClientId As Integer
    <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
    Private m_CustomerProfileId As String
    ''' <summary>
    ''' Nothing is left out, while an empty string is not a default value and is written as an empty
    ''' element.
    ''' </summary>
    <DataMember(Name:="NewPaymentProfileId", EmitDefaultValue:=False)>
    Private m_NewPaymentProfileId As String
    <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
    Private m_AccountNumber As String
    ''' <summary>
    ''' PolicyId, PolicyImageNum and BillingAccountId are each left out at 0, so a receiver sees 0
    ''' both for an explicit 0 and for a missing element.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer
    <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
    Private m_BillingAccountId As Integer


    Public Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
        Set(value As Integer)
            Me.m_ClientId = value
        End Set
    End Property

    Public Property CustomerProfileId As String
        Get
            Return Me.m_CustomerProfileId
        End Get
        Set(value As String)
            Me.m_CustomerProfileId = value
        End Set
    End Property

    Public Property NewPaymentProfileId As String
        Get
            Return Me.m_NewPaymentProfileId
        End Get
        Set(value As String)
            Me.m_NewPaymentProfileId = value
        End Set
    End Property

    Public Property AccountNumber As String
        Get
            Return Me.m_AccountNumber
        End Get
        Set(value As String)
            Me.m_AccountNumber = value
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

    Public Property PolicyImageNum As Integer
        Get
            Return Me.m_PolicyImageNum
        End Get
        Set(value As Integer)
            Me.m_PolicyImageNum = value
        End Set
    End Property

    Public Property BillingAccountId As Integer
        Get
            Return Me.m_BillingAccountId
        End Get
        Set(value As Integer)
            Me.m_BillingAccountId = value
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    ''' <summary>
    ''' PrintGUID is a string, not a Guid, so the receiver gets whatever text was put there, and
    ''' Nothing is left out of the message.
    ''' </summary>
    <DataMember(Name:="PrintGUID", EmitDefaultValue:=False)>
    Private m_PrintGUID As String

    Public Property Success As Boolean
        Get
            Return Me.m_Success
        End Get
        Set(value As Boolean)
            Me.m_Success = value
        End Set
    End Property

    Public Property PrintGUID As String
        Get
            Return Me.m_PrintGUID
        End Get
        Set(value As String)
            Me.m_PrintGUID = value
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
End Class

''' <summary>
''' The two wrapper names pair this request and response for the operation, and renaming either one
''' breaks clients built against them.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="SaveEFTToken.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<System.ServiceModel.MessageContract(WrapperName:="SaveEFTToken.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
