' Defines the wire messages for a reinstatement-amount call in the billing service. A caller fills
' RequestData with a policy, its image number and four flags, then wraps it in Request. The reply
' comes back as Response, carrying ResponseData with amounts, rule flags and a detail object.
' Every data member sets EmitDefaultValue to False, so a zero number, a False flag or a Nothing
' reference is left out of the message, and the receiver reads the type's default instead. Request
' and Response only bind the payload classes to the generic base message types under fixed wrapper
' names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.AmountToReinstate

    ''' <summary>
    ''' Payload for the request. It carries no logic, and the serializer reads and writes the
    ''' private fields directly through their DataMember attributes, not through the properties.
    ''' </summary>
    <DataContract()> _
   Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' BusinessData is a reference, so when it is Nothing the element is simply absent from the
        ''' message.
        ''' </summary>
        <DataMember(Name:="BusinessData", EmitDefaultValue:=False)> _
        Private m_BusinessData As BusinessData
        ''' <summary>
        ''' A PolicyId or PolicyImageNum of 0 is not written, so the receiver cannot tell 0 from a
        ''' value that was never set.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer
        ''' <summary>
        ''' ReturnWithLapseAmount and ReturnWithoutLapseAmount are independent flags, and nothing
        ''' here stops both, or neither, from being True.
        ''' </summary>
        <DataMember(Name:="ReturnWithLapseAmount", EmitDefaultValue:=False)> _
        Private m_ReturnWithLapseAmount As Boolean
        ''' <summary>
        ''' The two waiver flags travel only when True; a False waiver is omitted and read back as
        ''' False.
        ''' </summary>
        <DataMember(Name:="WaiveReinstatementFee", EmitDefaultValue:=False)> _
        Private m_WaiveReinstatementFee As Boolean
        <DataMember(Name:="WaiveLateFee", EmitDefaultValue:=False)> _
        Private m_WaiveLateFee As Boolean
        <DataMember(Name:="ReturnWithoutLapseAmount", EmitDefaultValue:=False)> _
        Private m_ReturnWithoutLapseAmount As Boolean

        Public Property BusinessData() As BusinessData
            Get
                Return m_BusinessData
            End Get
            Set(ByVal Value As BusinessData)
                m_BusinessData = Value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property

        Public Property ReturnWithLapseAmount() As Boolean
            Get
                Return m_ReturnWithLapseAmount
            End Get
            Set(ByVal Value As Boolean)
                m_ReturnWithLapseAmount = Value
            End Set
        End Property

        Public Property WaiveReinstatementFee() As Boolean
            Get
                Return m_WaiveReinstatementFee
            End Get
            Set(ByVal Value As Boolean)
                m_WaiveReinstatementFee = Value
            End Set
        End Property

        Public Property WaiveLateFee() As Boolean
            Get
                Return m_WaiveLateFee
            End Get
            Set(ByVal Value As Boolean)
                m_WaiveLateFee = Value
            End Set
        End Property

        Public Property ReturnWithoutLapseAmount() As Boolean
            Get
                Return m_ReturnWithoutLapseAmount
            End Get
            Set(ByVal Value As Boolean)
                m_ReturnWithoutLapseAmount = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result payload. The Name arguments fix the wire names, so renaming a property leaves the
    ''' contract unchanged, but changing a Name breaks callers that use the old one.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Success is omitted when False, so a response with no Success element reads as a failure.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        ''' <summary>
        ''' An amount of exactly 0 is dropped from the message and arrives as 0, so a zero amount
        ''' and an unset one look alike to the receiver.
        ''' </summary>
        <DataMember(Name:="AmountToReinstate", EmitDefaultValue:=False)> _
        Private m_AmountToReinstate As Decimal
        <DataMember(Name:="AmountToReinstate_PayInFull", EmitDefaultValue:=False)> _
        Private m_AmountToReinstate_PayInFull As Decimal
        <DataMember(Name:="ShowOnAgencyWeb", EmitDefaultValue:=False)> _
        Private m_ShowOnAgencyWeb As Boolean
        <DataMember(Name:="HasReinstatementRules", EmitDefaultValue:=False)> _
        Private m_HasReinstatementRules As Boolean
        <DataMember(Name:="AutomaticallyReinstate", EmitDefaultValue:=False)> _
        Private m_AutomaticallyReinstate As Boolean
        ''' <summary>
        ''' Like the other members, a zero percentage is left out of the message and the receiver
        ''' reads the default.
        ''' </summary>
        <DataMember(Name:="PercentageRequiredForReinstate", EmitDefaultValue:=False)> _
        Private m_PercentageRequiredForReinstate As Decimal
        <DataMember(Name:="WithinReinstateWindow", EmitDefaultValue:=False)> _
        Private m_WithinReinstateWindow As Boolean
        <DataMember(Name:="ReinstateWithLapse", EmitDefaultValue:=False)> _
        Private m_ReinstateWithLapse As Boolean
        <DataMember(Name:="AmountToReinstateDetail", EmitDefaultValue:=False)> _
        Private m_AmountToReinstateDetail As AmountToReinstateDetail

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public Property AmountToReinstate() As Decimal
            Get
                Return m_AmountToReinstate
            End Get
            Set(ByVal Value As Decimal)
                m_AmountToReinstate = Value
            End Set
        End Property

        Public Property AmountToReinstate_PayInFull() As Decimal
            Get
                Return m_AmountToReinstate_PayInFull
            End Get
            Set(ByVal Value As Decimal)
                m_AmountToReinstate_PayInFull = Value
            End Set
        End Property

        Public Property ShowOnAgencyWeb() As Boolean
            Get
                Return m_ShowOnAgencyWeb
            End Get
            Set(ByVal Value As Boolean)
                m_ShowOnAgencyWeb = Value
            End Set
        End Property

        Public Property HasReinstatementRules() As Boolean
            Get
                Return m_HasReinstatementRules
            End Get
            Set(ByVal Value As Boolean)
                m_HasReinstatementRules = Value
            End Set
        End Property

        Public Property AutomaticallyReinstate() As Boolean
            Get
                Return m_AutomaticallyReinstate
            End Get
            Set(ByVal Value As Boolean)
                m_AutomaticallyReinstate = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike every other setter in this file, this one does not assign the field directly. It
        ''' hands the field, the new value, the member name and True to the inherited SetFieldValue,
        ''' so any change here should keep that call.
        ''' </summary>
        Public Property PercentageRequiredForReinstate() As Decimal
            Get
                Return m_PercentageRequiredForReinstate
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(m_PercentageRequiredForReinstate, Value, "PercentageRequiredForReinstate", True)
            End Set
        End Property

        Public Property WithinReinstateWindow() As Boolean
            Get
                Return m_WithinReinstateWindow
            End Get
            Set(ByVal Value As Boolean)
                m_WithinReinstateWindow = Value
            End Set
        End Property

        Public Property ReinstateWithLapse() As Boolean
            Get
                Return m_ReinstateWithLapse
            End Get
            Set(ByVal Value As Boolean)
                m_ReinstateWithLapse = Value
            End Set
        End Property

        ''' <summary>
        ''' Creates the detail on first read, so this getter never returns Nothing, even when the
        ''' element was absent from a received message.
        ''' </summary>
        Public Property AmountToReinstateDetail() As AmountToReinstateDetail
            Get
                If m_AmountToReinstateDetail Is Nothing Then
                    ' After a caller sets the property to Nothing, the next read replaces it with
                    ' a fresh, empty instance. The serializer reads the field rather than this
                    ' getter, so a detail that was never read stays Nothing and is left out of the
                    ' message.
                    m_AmountToReinstateDetail = New AmountToReinstateDetail
                End If
                Return m_AmountToReinstateDetail
            End Get
            Set(ByVal value As AmountToReinstateDetail)
                m_AmountToReinstateDetail = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' WrapperName is the element name on the wire and must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="AmountToReinstate.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AmountToReinstate.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
