' Message types for working out the payment limits on a policy: the request carries an
' Objects.Policy.Image. The response returns the minimum and maximum payment amounts, a due date,
' consumer payment and e-check flags, a custom message, and the ShouldLoadPolicyAnyway and
' IsImpOverride flags. Request and Response wrap these as CalculateMinMaxPaymentAmounts.Request
' and CalculateMinMaxPaymentAmounts.Response. Every response member uses EmitDefaultValue:=False,
' so any field left at its default is absent on the wire and the receiver reads that default back.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace BillingService.CalculateMinMaxPaymentAmounts
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' The full policy image travels as one member; a Nothing image is left out of the payload
        ''' and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Image As Objects.Policy.Image
#End Region

#Region "Properties"
        Public Property Image() As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_Image = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' An unset due date holds DateTime.MinValue, which is the default and so is omitted; the
        ''' receiver reads back DateTime.MinValue, not a null.
        ''' </summary>
        <DataMember(Name:="PolicyDueDate", EmitDefaultValue:=False)> _
        Private m_PolicyDueDate As DateTime

        <DataMember(Name:="ShouldLoadPolicyAnyway", EmitDefaultValue:=False)> _
        Private m_ShouldLoadPolicyAnyway As Boolean

        ''' <summary>
        ''' False is not written, so a receiver cannot tell a response that denied the payment from
        ''' one that never set the flag; both read as False.
        ''' </summary>
        <DataMember(Name:="CanConsumerProcessPayment", EmitDefaultValue:=False)> _
        Private m_CanConsumerProcessPayment As Boolean

        <DataMember(Name:="CanConsumerProcessEcheck", EmitDefaultValue:=False)> _
        Private m_CanConsumerProcessEcheck As Boolean

        ''' <summary>
        ''' A Nothing message is omitted and arrives as Nothing; unlike the string fields in this
        ''' library that have serialization callbacks, nothing here turns it into String.Empty.
        ''' </summary>
        <DataMember(Name:="CustomMessage", EmitDefaultValue:=False)> _
        Private m_CustomMessage As String

        ''' <summary>
        ''' Zero is the Decimal default and is not written, so a limit of 0.00 and a limit never set
        ''' both arrive as 0.
        ''' </summary>
        <DataMember(Name:="MaxPaymentAmount", EmitDefaultValue:=False)> _
        Private m_MaxPaymentAmount As Decimal

        <DataMember(Name:="MinPaymentAmount", EmitDefaultValue:=False)> _
        Private m_MinPaymentAmount As Decimal

        <DataMember(Name:="IsImpOverride", EmitDefaultValue:=False)> _
        Private m_IsImpOverride As Boolean

#End Region

#Region "Properties"

        Public Property PolicyDueDate() As DateTime
            Get
                Return m_PolicyDueDate
            End Get
            Set(ByVal value As DateTime)
                m_PolicyDueDate = value
            End Set
        End Property

        Public Property ShouldLoadPolicyAnyway() As Boolean
            Get
                Return m_ShouldLoadPolicyAnyway
            End Get
            Set(ByVal value As Boolean)
                m_ShouldLoadPolicyAnyway = value
            End Set
        End Property

        Public Property CanConsumerProcessPayment() As Boolean
            Get
                Return m_CanConsumerProcessPayment
            End Get
            Set(ByVal value As Boolean)
                m_CanConsumerProcessPayment = value
            End Set
        End Property

        Public Property CanConsumerProcessEcheck() As Boolean
            Get
                Return m_CanConsumerProcessEcheck
            End Get
            Set(ByVal value As Boolean)
                m_CanConsumerProcessEcheck = value
            End Set
        End Property

        Public Property CustomMessage() As String
            Get
                Return m_CustomMessage
            End Get
            Set(ByVal value As String)
                m_CustomMessage = value
            End Set
        End Property

        Public Property MaxPaymentAmount() As Decimal
            Get
                Return m_MaxPaymentAmount
            End Get
            Set(ByVal value As Decimal)
                m_MaxPaymentAmount = value
            End Set
        End Property

        Public Property MinPaymentAmount() As Decimal
            Get
                Return m_MinPaymentAmount
            End Get
            Set(ByVal value As Decimal)
                m_MinPaymentAmount = value
            End Set
        End Property

        Public Property IsImpOverride() As Boolean
            Get
                Return m_IsImpOverride
            End Get
            Set(value As Boolean)
                m_IsImpOverride = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="CalculateMinMaxPaymentAmounts.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CalculateMinMaxPaymentAmounts.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
