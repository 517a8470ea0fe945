' Defines four billing data objects, each deriving from InsObject, that hold account settings for
' a policy, outstanding and applied receivable amounts, one accrued charge, and the last activity
' and apply order numbers for a policy. Many fields carry both a DataField attribute and a
' DataMember attribute, so each field can be named one way in the DataField attribute and another
' way in the serialized payload. Nearly every setter hands the new value, the property name and
' True to the inherited SetFieldValue instead of assigning the field itself. AccountInfo uses
' serialization callbacks for its string and date fields, and AccountReceivableOutstanding does
' the same for its one string field. Blank strings and empty dates are left out of a write, and
' the live object holds empty values both before and after the write.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common

Namespace Objects.Billing
    ''' <summary>
    ''' Every DataMember in this class sets EmitDefaultValue False, so a field still at its type
    ''' default is left out of the serialized output. A zero id or a Nothing Description is omitted
    ''' rather than written as a value.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AccountInfo
        Inherits InsObject

        ''' <summary>
        ''' PolicyId is the only DataField attribute in AccountInfo without the second True
        ''' argument. Every other field in the class passes True.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("billingpayplantype_id", True), DataMember(Name:="BillingPayPlanTypeId", EmitDefaultValue:=False)>
        Protected m_BillingPayPlanTypeId As Integer

        ''' <summary>
        ''' The two InsDateTime fields have no initializer. The callbacks at the end of the class
        ''' move them between their IsEmpty and IsNothing states around each write and read.
        ''' </summary>
        <DataField("carry_date", True), DataMember(Name:="CarryDate", EmitDefaultValue:=False)>
        Protected m_CarryDate As InsDateTime

        <DataField("due_date", True), DataMember(Name:="DueDate", EmitDefaultValue:=False)>
        Protected m_DueDate As InsDateTime

        ''' <summary>
        ''' The String.Empty initializer only runs for objects built with New. Neither binary nor
        ''' data-contract deserialization runs field initializers, which is why OnDeserializedMethod
        ''' puts String.Empty back when the member was absent.
        ''' </summary>
        <DataField("dscr", True), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("legalnoticeoption", True), DataMember(Name:="LegalNoticeOption", EmitDefaultValue:=False)>
        Protected m_LegalNoticeOption As Integer

        <DataField("billmethod_id", True), DataMember(Name:="BillMethodID", EmitDefaultValue:=False)>
        Protected m_BillMethodID As Integer

        <DataField("billto_id", True), DataMember(Name:="BillToID", EmitDefaultValue:=False)>
        Protected m_BillToID As Integer

        <DataField("billingpayplan_id", True), DataMember(Name:="BillingPayplanID", EmitDefaultValue:=False)>
        Protected m_BillingPayplanID As Integer

        <DataField("checkautorefundpayee_id", True), DataMember(Name:="CheckAutoRefundPayeeID", EmitDefaultValue:=False)>
        Protected m_CheckAutoRefundPayeeID As Integer

        ''' <summary>
        ''' Deserialization does not call this constructor, so setup added here will not reach
        ''' deserialized instances. The OnDeserialized callback is the place that covers that path.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                ' Each setter passes its field, the new value, its own property name and True to
                ' SetFieldValue. Keep the same call shape, with the matching name string, when
                ' adding a property.
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property BillingPayPlanTypeId() As Integer
            Get
                Return m_BillingPayPlanTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingPayPlanTypeId, Value, "BillingPayPlanTypeId", True)
            End Set
        End Property

        Public Property CarryDate() As InsDateTime
            Get
                Return m_CarryDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_CarryDate, Value, "CarryDate", True)
            End Set
        End Property

        Public Property DueDate() As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_DueDate, Value, "DueDate", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property LegalNoticeOption() As Integer
            Get
                Return m_LegalNoticeOption
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LegalNoticeOption, Value, "LegalNoticeOption", True)
            End Set
        End Property

        Public Property BillMethodID() As Integer
            Get
                Return m_BillMethodID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillMethodID, Value, "BillMethodID", True)
            End Set
        End Property

        Public Property BillToID() As Integer
            Get
                Return m_BillToID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillToID, Value, "BillToID", True)
            End Set
        End Property

        Public Property BillingPayplanID() As Integer
            Get
                Return m_BillingPayplanID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingPayplanID, Value, "BillingPayplanID", True)
            End Set
        End Property

        Public Property CheckAutoRefundPayeeID() As Integer
            Get
                Return m_CheckAutoRefundPayeeID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CheckAutoRefundPayeeID, Value, "CheckAutoRefundPayeeID", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. A Description that is Nothing, empty or
        ''' whitespace becomes Nothing so that EmitDefaultValue False drops it. An empty CarryDate
        ''' or DueDate is switched to its IsNothing state for the write.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Example: a Description of "   " passes IsNullOrWhiteSpace and becomes Nothing here.
            ' OnSerializedMethod then sets it to String.Empty, so after any serialization the
            ' object holds "" and the spaces are gone.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If m_CarryDate.IsEmpty Then m_CarryDate.SetToNothing()
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the write finishes and undoes OnSerializingMethod. Without it, every
        ''' serialization would leave Nothing in Description and leave the dates in their IsNothing
        ''' state on the live object.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_CarryDate.IsNothing Then m_CarryDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after reading. A Description absent from the payload is still Nothing because the
        ''' initializer did not run, so it and any date left in its IsNothing state are normalized
        ''' to the same empty forms that OnSerializedMethod restores.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_CarryDate.IsNothing Then m_CarryDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub
    End Class
    ''' <summary>
    ''' Groups written premium, current and future outstanding premium, Schg and Mchg amounts, and
    ''' future waived premium with a set of credit, cash-apply, reapply, waive and overpay amounts.
    ''' All of these are Decimal except RenewalVer, ApplyType and IsEFTSpread.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AccountReceivableOutstanding
        Inherits InsObject

        ''' <summary>
        ''' Every DataField attribute in this class, from here through m_FuturePremiumWaived, passes
        ''' True as its second argument.
        ''' </summary>
        <DataField("renewal_ver", True), DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Private m_RenewalVer As Integer

        <DataField("premium_written", True), DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)>
        Private m_WrittenPremium As Decimal

        <DataField("premium_future_written", True), DataMember(Name:="FutureWrittenPremium", EmitDefaultValue:=False)>
        Private m_FutureWrittenPremium As Decimal

        <DataField("current_premium_outstanding", True), DataMember(Name:="CurrentPremiumOutstanding", EmitDefaultValue:=False)>
        Private m_CurrentPremiumOutstanding As Decimal

        <DataField("future_premium_outstanding", True), DataMember(Name:="FuturePremiumOutstanding", EmitDefaultValue:=False)>
        Private m_FuturePremiumOutstanding As Decimal

        <DataField("current_schg_outstanding", True), DataMember(Name:="CurrentSchgOutstanding", EmitDefaultValue:=False)>
        Private m_CurrentSchgOutstanding As Decimal

        <DataField("future_schg_outstanding", True), DataMember(Name:="FutureSchgOutstanding", EmitDefaultValue:=False)>
        Private m_FutureSchgOutstanding As Decimal

        <DataField("current_mchg_outstanding", True), DataMember(Name:="CurrentMchgOutstanding", EmitDefaultValue:=False)>
        Private m_CurrentMchgOutstanding As Decimal

        <DataField("future_mchg_outstanding", True), DataMember(Name:="FutureMchgOutstanding", EmitDefaultValue:=False)>
        Private m_FutureMchgOutstanding As Decimal

        <DataField("future_premium_waived", True), DataMember(Name:="FuturePremiumWaived", EmitDefaultValue:=False)>
        Private m_FuturePremiumWaived As Decimal

        ''' <summary>
        ''' From this field onward the class has no DataField attributes. These fields carry only a
        ''' DataMember attribute, so DataField mapping covers only the first ten fields.
        ''' </summary>
        <DataMember(Name:="PremiumCredit", EmitDefaultValue:=False)>
        Private m_PremiumCredit As Decimal

        <DataMember(Name:="SchgCredit", EmitDefaultValue:=False)>
        Private m_SchgCredit As Decimal

        <DataMember(Name:="MchgCredit", EmitDefaultValue:=False)>
        Private m_MchgCredit As Decimal

        <DataMember(Name:="ApplySchgCash", EmitDefaultValue:=False)>
        Private m_ApplySchgCash As Decimal

        <DataMember(Name:="ApplyMchgCash", EmitDefaultValue:=False)>
        Private m_ApplyMchgCash As Decimal

        <DataMember(Name:="ApplyCash", EmitDefaultValue:=False)>
        Private m_ApplyCash As Decimal

        <DataMember(Name:="ReapplyCash", EmitDefaultValue:=False)>
        Private m_ReapplyCash As Decimal

        <DataMember(Name:="ReapplyMchgCash", EmitDefaultValue:=False)>
        Private m_ReapplyMchgCash As Decimal

        <DataMember(Name:="ApplyCredit", EmitDefaultValue:=False)>
        Private m_ApplyCredit As Decimal

        <DataMember(Name:="UnapplyOverpay", EmitDefaultValue:=False)>
        Private m_UnapplyOverpay As Decimal

        ''' <summary>
        ''' ApplyType is the only string field in the class, and the callbacks below keep it from
        ''' staying Nothing. The Decimal and Boolean fields need no such handling: an omitted member
        ''' deserializes to 0D or False, which is exactly the value that was left out.
        ''' </summary>
        <DataMember(Name:="ApplyType", EmitDefaultValue:=False)>
        Private m_ApplyType As String = String.Empty

        <DataMember(Name:="Waives", EmitDefaultValue:=False)>
        Private m_Waives As Decimal

        ''' <summary>
        ''' An example of the EmitDefaultValue rule: a PremiumOutstanding of 0D is not written, and
        ''' on read it stays at 0D, so zero amounts still round-trip unchanged.
        ''' </summary>
        <DataMember(Name:="PremiumOutstanding", EmitDefaultValue:=False)>
        Private m_PremiumOutstanding As Decimal

        <DataMember(Name:="SchgOutstanding", EmitDefaultValue:=False)>
        Private m_SchgOutstanding As Decimal

        <DataMember(Name:="MchgOutstanding", EmitDefaultValue:=False)>
        Private m_MchgOutstanding As Decimal

        <DataMember(Name:="ApplyPremiumCash", EmitDefaultValue:=False)>
        Private m_ApplyPremiumCash As Decimal

        <DataMember(Name:="ApplyFuturePremiumCredit", EmitDefaultValue:=False)>
        Private m_ApplyFuturePremiumCredit As Decimal

        <DataMember(Name:="ApplyFuturePremiumCash", EmitDefaultValue:=False)>
        Private m_ApplyFuturePremiumCash As Decimal

        <DataMember(Name:="PremiumWaived", EmitDefaultValue:=False)>
        Private m_PremiumWaived As Decimal

        ''' <summary>
        ''' Unlike every other field in this class it is Protected rather than Private, so derived
        ''' classes can read it directly. A False value is omitted from the payload and reads back
        ''' as False.
        ''' </summary>
        <DataMember(Name:="IsEFTSpread", EmitDefaultValue:=False)>
        Protected m_IsEFTSpread As Boolean

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal Value As Integer)
                ' RenewalVer follows the same SetFieldValue pattern as AccountInfo. Every setter
                ' in this class passes True as the last argument.
                SetFieldValue(m_RenewalVer, Value, "RenewalVer", True)
            End Set
        End Property

        Public Property WrittenPremium() As Decimal
            Get
                Return m_WrittenPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_WrittenPremium, Value, "WrittenPremium", True)
            End Set
        End Property

        Public Property FutureWrittenPremium() As Decimal
            Get
                Return m_FutureWrittenPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FutureWrittenPremium, Value, "FutureWrittenPremium", True)
            End Set
        End Property


        Public Property CurrentPremiumOutstanding() As Decimal
            Get
                Return m_CurrentPremiumOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_CurrentPremiumOutstanding, Value, "CurrentPremiumOutstanding", True)
            End Set
        End Property

        Public Property FuturePremiumOutstanding() As Decimal
            Get
                Return m_FuturePremiumOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FuturePremiumOutstanding, Value, "FuturePremiumOutstanding", True)
            End Set
        End Property

        Public Property CurrentSchgOutstanding() As Decimal
            Get
                Return m_CurrentSchgOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_CurrentSchgOutstanding, Value, "CurrentSchgOutstanding", True)
            End Set
        End Property

        Public Property FutureSchgOutstanding() As Decimal
            Get
                Return m_FutureSchgOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FutureSchgOutstanding, Value, "FutureSchgOutstanding", True)
            End Set
        End Property

        Public Property CurrentMchgOutstanding() As Decimal
            Get
                Return m_CurrentMchgOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_CurrentMchgOutstanding, Value, "CurrentMchgOutstanding", True)
            End Set
        End Property

        Public Property FutureMchgOutstanding() As Decimal
            Get
                Return m_FutureMchgOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FutureMchgOutstanding, Value, "FutureMchgOutstanding", True)
            End Set
        End Property

        Public Property FuturePremiumWaived() As Decimal
            Get
                Return m_FuturePremiumWaived
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FuturePremiumWaived, Value, "FuturePremiumWaived", True)
            End Set
        End Property

        Public Property PremiumCredit() As Decimal
            Get
                Return m_PremiumCredit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumCredit, Value, "PremiumCredit", True)
            End Set
        End Property

        Public Property SchgCredit() As Decimal
            Get
                Return m_SchgCredit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_SchgCredit, Value, "SchgCredit", True)
            End Set
        End Property

        Public Property MchgCredit() As Decimal
            Get
                Return m_MchgCredit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MchgCredit, Value, "MchgCredit", True)
            End Set
        End Property

        Public Property ApplySchgCash() As Decimal
            Get
                Return m_ApplySchgCash
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ApplySchgCash, Value, "ApplySchgCash", True)
            End Set
        End Property

        Public Property ApplyMchgCash() As Decimal
            Get
                Return m_ApplyMchgCash
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ApplyMchgCash, Value, "ApplyMchgCash", True)
            End Set
        End Property

        Public Property ApplyCash() As Decimal
            Get
                Return m_ApplyCash
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ApplyCash, Value, "ApplyCash", True)
            End Set
        End Property

        Public Property ReapplyCash() As Decimal
            Get
                Return m_ReapplyCash
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ReapplyCash, Value, "ReapplyCash", True)
            End Set
        End Property

        Public Property ReapplyMchgCash() As Decimal
            Get
                Return m_ReapplyMchgCash
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ReapplyMchgCash, Value, "ReapplyMchgCash", True)
            End Set
        End Property

        Public Property ApplyCredit() As Decimal
            Get
                Return m_ApplyCredit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ApplyCredit, Value, "ApplyCredit", True)
            End Set
        End Property

        Public Property UnapplyOverpay() As Decimal
            Get
                Return m_UnapplyOverpay
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_UnapplyOverpay, Value, "UnapplyOverpay", True)
            End Set
        End Property

        Public Property ApplyType() As String
            Get
                Return m_ApplyType
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ApplyType, Value, "ApplyType", True)
            End Set
        End Property

        Public Property Waives() As Decimal
            Get
                Return m_Waives
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Waives, Value, "Waives", True)
            End Set
        End Property
        Public Property PremiumOutstanding() As Decimal
            Get
                Return m_PremiumOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumOutstanding, Value, "PremiumOutstanding", True)
            End Set
        End Property

        Public Property SchgOutstanding() As Decimal
            Get
                Return m_SchgOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_SchgOutstanding, Value, "SchgOutstanding", True)
            End Set
        End Property

        Public Property MchgOutstanding() As Decimal
            Get
                Return m_MchgOutstanding
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MchgOutstanding, Value, "MchgOutstanding", True)
            End Set
        End Property

        Public Property ApplyPremiumCash() As Decimal
            Get
                Return m_ApplyPremiumCash
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ApplyPremiumCash, Value, "ApplyPremiumCash", True)
            End Set
        End Property

        Public Property ApplyFuturePremiumCredit() As Decimal
            Get
                Return m_ApplyFuturePremiumCredit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ApplyFuturePremiumCredit, Value, "ApplyFuturePremiumCredit", True)
            End Set
        End Property

        Public Property ApplyFuturePremiumCash() As Decimal
            Get
                Return m_ApplyFuturePremiumCash
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ApplyFuturePremiumCash, Value, "ApplyFuturePremiumCash", True)
            End Set
        End Property

        Public Property PremiumWaived() As Decimal
            Get
                Return m_PremiumWaived
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumWaived, Value, "PremiumWaived", True)
            End Set
        End Property

        Public Property IsEFTSpread() As Boolean
            Get
                Return m_IsEFTSpread
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_IsEFTSpread, Value, "IsEFTSpread", True)
            End Set
        End Property

        ''' <summary>
        ''' As in AccountInfo, deserialization skips this constructor, so ApplyType's initializer is
        ''' not applied to deserialized instances and OnDeserializedMethod covers that case.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A blank ApplyType becomes Nothing only while the write runs, so EmitDefaultValue False
        ''' omits it. For example, "" or " " is not emitted at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ApplyType) Then m_ApplyType = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after the write so the live object never keeps the Nothing set
        ''' just before it. A whitespace-only ApplyType therefore reads back as String.Empty on this
        ''' same object.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_ApplyType Is Nothing Then m_ApplyType = String.Empty
        End Sub

        ''' <summary>
        ''' A payload without ApplyType leaves the field Nothing, because the String.Empty
        ''' initializer is not run on deserialization. This callback brings back the rule that
        ''' ApplyType is never Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_ApplyType Is Nothing Then m_ApplyType = String.Empty
        End Sub
    End Class
    ''' <summary>
    ''' Holds a RenewalVer, a BillingChargeCreditNum, a BillingChargesCreditsTypeId and a Decimal
    ''' Amount. It has no DataField attributes and no serialization callbacks, since it has no
    ''' string or date fields that need normalizing.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AccruedCharge
        Inherits InsObject

        ''' <summary>
        ''' All four members use EmitDefaultValue False, so an AccruedCharge with every value at
        ''' zero serializes with none of these members present and reads back as all zeros.
        ''' </summary>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Private m_RenewalVer As Integer

        <DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)>
        Private m_BillingChargeCreditNum As Integer

        <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)>
        Private m_BillingChargesCreditsTypeId As Integer

        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Private m_Amount As Decimal

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RenewalVer, Value, "RenewalVer", True)
            End Set
        End Property

        Public Property BillingChargeCreditNum() As Integer
            Get
                Return m_BillingChargeCreditNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingChargeCreditNum, Value, "BillingChargeCreditNum", True)
            End Set
        End Property

        Public Property BillingChargesCreditsTypeId() As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillingChargesCreditsTypeId, Value, "BillingChargesCreditsTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Amount is the only property in the file whose setter does not call SetFieldValue.
        ''' </summary>
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                ' This assigns the field directly. Whatever SetFieldValue does for the other
                ' properties does not happen when Amount changes, so code that relies on that
                ' behaviour must not expect it here.
                m_Amount = Value
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    ''' <summary>
    ''' Besides the DataContract, this class carries a DataTable attribute with
    ''' "Connection_Company", "BillingActivityOrder", an empty string, and a one-item array holding
    ''' "policy_id". "policy_id" is the same name that m_PolicyId uses in its DataField attribute
    ''' below.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingActivityOrder", "", New String() {"policy_id"})>
    Public Class ActivityOrder
        Inherits InsObject

        ''' <summary>
        ''' None of the three DataField attributes in this class pass a second argument. Most fields
        ''' in AccountInfo and every DataField in AccountReceivableOutstanding pass True.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' LastActivityOrder and LastApplyOrder are plain integers with setters routed through
        ''' SetFieldValue. A value of 0 is omitted on serialization and deserializes back to 0.
        ''' </summary>
        <DataField("lastactivityorder"), DataMember(Name:="LastActivityOrder", EmitDefaultValue:=False)>
        Private m_LastActivityOrder As Integer

        <DataField("lastapplyorder"), DataMember(Name:="LastApplyOrder", EmitDefaultValue:=False)>
        Private m_LastApplyOrder As Integer

        ''' <summary>
        ''' There are no serialization callbacks in this class, because all its fields are integers
        ''' whose defaults survive an omitted member unchanged.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property LastActivityOrder() As Integer
            Get
                Return m_LastActivityOrder
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LastActivityOrder, Value, "LastActivityOrder", True)
            End Set
        End Property

        ''' <summary>
        ''' LastApplyOrder follows the same pattern as LastActivityOrder. Keep the name passed to
        ''' SetFieldValue matching the property name when renaming either one.
        ''' </summary>
        Public Property LastApplyOrder() As Integer
            Get
                Return m_LastApplyOrder
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LastApplyOrder, Value, "LastApplyOrder", True)
            End Set
        End Property
    End Class
End Namespace
