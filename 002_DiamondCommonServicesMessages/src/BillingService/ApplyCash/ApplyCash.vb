' Defines the messages for applying cash. The request carries an ApplyCash object and an optional
' BusinessData object. The response reports success, print GUIDs, two image numbers, an upgrade
' flag and a payment processor transaction id. Both request types are registered as known types.
' On the response, the OnSerializing, OnSerialized and OnDeserialized callbacks work together so
' printGUIDs is omitted from the wire when empty. In memory it becomes a non-null array after any
' serialization or deserialization pass.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Linq
Namespace BillingService.ApplyCash

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Billing.ApplyCash))>
    <KnownType(GetType(BusinessData))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ApplyCash", EmitDefaultValue:=False)>
        Private m_ApplyCash As Diamond.Common.Objects.Billing.ApplyCash

        ''' <summary>
        ''' Optional in this request. It is written only when a caller has assigned an object.
        ''' </summary>
        <DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
        Private m_BusinessData As BusinessData

        Public Property ApplyCash As Diamond.Common.Objects.Billing.ApplyCash
            Get
                If m_ApplyCash Is Nothing Then m_ApplyCash = New Diamond.Common.Objects.Billing.ApplyCash
                Return m_ApplyCash
            End Get
            Set
                m_ApplyCash = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike ApplyCash above, this getter does not create an object. It returns Nothing
        ''' whenever none was set or received, so callers must check before using it.
        ''' </summary>
        Public Property BusinessData As BusinessData
            Get
                Return Me.m_BusinessData
            End Get
            Set
                Me.m_BusinessData = Value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing array is omitted. An empty array is first turned
        ''' into Nothing by the OnSerializing callback below.
        ''' </summary>
        <DataMember(Name:="printGUIDs", EmitDefaultValue:=False)>
        Private m_printGUIDs() As String

        <DataMember(Name:="printImageNum", EmitDefaultValue:=False)>
        Private m_printImageNum As Integer

        <DataMember(Name:="ReinstatementImageNum", EmitDefaultValue:=False)>
        Private m_ReinstatementImageNum As Integer

        <DataMember(Name:="HasUpgradedROToRenewal", EmitDefaultValue:=False)>
        Private m_HasUpgradedROToRenewal As Boolean

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = Value
            End Set
        End Property

        Public Property printGUIDs As String()
            Get
                Return Me.m_printGUIDs
            End Get
            Set
                Me.m_printGUIDs = Value
            End Set
        End Property

        Public Property printImageNum As Integer
            Get
                Return Me.m_printImageNum
            End Get
            Set
                Me.m_printImageNum = Value
            End Set
        End Property

        Public Property ReinstatementImageNum As Integer
            Get
                Return Me.m_ReinstatementImageNum
            End Get
            Set
                Me.m_ReinstatementImageNum = Value
            End Set
        End Property

        Public Property HasUpgradedROToRenewal As Boolean
            Get
                Return Me.m_HasUpgradedROToRenewal
            End Get
            Set
                Me.m_HasUpgradedROToRenewal = Value
            End Set
        End Property

        ''' <summary>
        ''' Declared as an auto-property with the attribute on the property itself, so the wire name
        ''' is the property name. Nothing or an unset value is not written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property PaymentProcessorTransactionId As String

        ''' <summary>
        ''' The first of three callbacks. Before writing, a zero-length array becomes Nothing, so no
        ''' empty element appears in the message.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If m_printGUIDs IsNot Nothing AndAlso m_printGUIDs.Count = 0 Then m_printGUIDs = Nothing
        End Sub

        ''' <summary>
        ''' After writing, restores an empty array in place of Nothing. A caller that serializes the
        ''' response and keeps using it sees an array, not Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
        End Sub

        ''' <summary>
        ''' After reading, a message that lacked printGUIDs still yields an empty array, matching
        ''' the state left by OnSerialized.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
        End Sub
    End Class

    <MessageContract(WrapperName:="ApplyCash.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ApplyCash.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
