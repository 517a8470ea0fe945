' Defines the request and response for setting a default payment profile for a customer profile.
' The request names the client, policy and policy image, plus the customer profile identifier and
' the default payment profile identifier. The response returns a success flag and a PrintGUID
' string. Request and Response bind the bodies to the shared generic message bases under their
' wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace EFTService.SetDefaultToken
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase
    ''' <summary>
    ''' Integer members at 0 are left out and read back as 0, so a client that leaves PolicyImageNum
    ''' unset sends nothing for it.
    ''' </summary>
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
    Private m_ClientId As Integer
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer

    ''' <summary>
    ''' After any base members, fields are written in alphabetical order of Name, whatever their
    ''' declaration order: ClientId, CustomerProfileId, DefaultPaymentProfileId, PolicyId, then
    ''' PolicyImageNum. Nothing strings are left out.
    ''' </summary>
    <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
    Private m_CustomerProfileId As String
    <DataMember(Name:="DefaultPaymentProfileId", EmitDefaultValue:=False)>
    Private m_DefaultPaymentProfileId As String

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

    Public Property PolicyImageNum As Integer
        Get
            Return Me.m_PolicyImageNum
        End Get
        Set(value As Integer)
            Me.m_PolicyImageNum = value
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


    Public Property DefaultPaymentProfileId As String
        Get
            Return Me.m_DefaultPaymentProfileId
        End Get
        Set(value As String)
            Me.m_DefaultPaymentProfileId = value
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
    ''' <summary>
    ''' A Success of False is not written, so a response missing this element reads the same as one
    ''' that sent False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    ''' <summary>
    ''' PrintGUID is carried as plain text, and Nothing is left out.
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
''' These wrapper names must match what the client proxy expects for this operation.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="SetDefaultToken.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<System.ServiceModel.MessageContract(WrapperName:="SetDefaultToken.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
