' Message contracts for issuing a policy. RequestData carries the Image to issue and flags for
' whether it is already validated, whether to rate it, whether to transfer cash and whether to pay
' before issuance. It also carries an ApplyCash payment. ResponseData reports success, an array of
' print GUID strings, and the amount due now with its type. The response's hooks keep printGUIDs
' as a non-null array in memory but omit it from the message when it has no entries.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer On

#End Region

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Policy

#Region " Issue "

Namespace PolicyService.Issue

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image
        Public Property PolicyImage() As Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(value As Image)
                Me.m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' Every Boolean in this request is written only when True, so the service reads any
        ''' missing flag as False.
        ''' </summary>
        <DataMember(Name:="AlreadyValidated", EmitDefaultValue:=False)>
        Private m_AlreadyValidated As Boolean
        Public Property AlreadyValidated() As Boolean
            Get
                Return Me.m_AlreadyValidated
            End Get
            Set(value As Boolean)
                Me.m_AlreadyValidated = value
            End Set
        End Property

        <DataMember(Name:="Rate", EmitDefaultValue:=False)>
        Private m_Rate As Boolean
        Public Property Rate() As Boolean
            Get
                Return Me.m_Rate
            End Get
            Set(value As Boolean)
                Me.m_Rate = value
            End Set
        End Property

        ''' <summary>
        ''' The False initializer matches the Boolean default. Deserialization does not run field
        ''' initializers, but the value is the same either way.
        ''' </summary>
        <DataMember(Name:="TransferCash", EmitDefaultValue:=False)>
        Private m_TransferCash As Boolean = False
        Public Property TransferCash() As Boolean
            Get
                Return Me.m_TransferCash
            End Get
            Set(value As Boolean)
                Me.m_TransferCash = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing is omitted from the message, so the service receives no payment details unless
        ''' this is set.
        ''' </summary>
        <DataMember(Name:="PaymentInformation", EmitDefaultValue:=False)>
        Private m_PaymentInformation As ApplyCash
        Public Property PaymentInformation() As ApplyCash
            Get
                Return Me.m_PaymentInformation
            End Get
            Set(value As ApplyCash)
                Me.m_PaymentInformation = value
            End Set
        End Property

        <DataMember(Name:="MakePaymentBeforeIssuance", EmitDefaultValue:=False)>
        Private m_MakePaymentBeforeIssuance As Boolean
        Public Property MakePaymentBeforeIssuance() As Boolean
            Get
                Return Me.m_MakePaymentBeforeIssuance
            End Get
            Set(value As Boolean)
                Me.m_MakePaymentBeforeIssuance = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful() As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

        <DataMember(Name:="printGUIDs", EmitDefaultValue:=False)>
        Private m_printGUIDs As String()
        Public Property printGUIDs() As String()
            Get
                Return Me.m_printGUIDs
            End Get
            Set(value As String())
                Me.m_printGUIDs = value
            End Set
        End Property

        ''' <summary>
        ''' A zero amount and a zero type are not written. The receiver reads zero for both, which
        ''' looks the same as not set.
        ''' </summary>
        <DataMember(Name:="AmountDueNow", EmitDefaultValue:=False)>
        Private m_AmountDueNow As Decimal
        Public Property AmountDueNow() As Decimal
            Get
                Return Me.m_AmountDueNow
            End Get
            Set(value As Decimal)
                Me.m_AmountDueNow = value
            End Set
        End Property

        <DataMember(Name:="AmountDueType", EmitDefaultValue:=False)>
        Private m_AmountDueType As Integer
        Public Property AmountDueType() As Integer
            Get
                Return Me.m_AmountDueType
            End Get
            Set(value As Integer)
                Me.m_AmountDueType = value
            End Set
        End Property

#Region " On Serialization Methods "

        ''' <summary>
        ''' An empty array is set to Nothing before writing so that EmitDefaultValue drops the
        ''' element. An array with one or more entries is written as it is.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If Me.m_printGUIDs IsNot Nothing AndAlso Me.m_printGUIDs.Count = 0 Then Me.m_printGUIDs = Nothing

        End Sub

        ''' <summary>
        ''' After writing, a Nothing field is replaced by a new empty array, so the sender's object
        ''' holds an array again.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If Me.m_printGUIDs Is Nothing Then Me.m_printGUIDs = New String() {}

        End Sub

        ''' <summary>
        ''' A response with no printGUIDs element reads as Nothing and becomes an empty array.
        ''' Callers can then loop over it without a null check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If Me.m_printGUIDs Is Nothing Then Me.m_printGUIDs = New String() {}

        End Sub

#End Region

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="Issue.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="Issue.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
