' Holds one billing result as a serializable data contract: an account, policy billing info, a tax
' rate and many billing collections such as invoices, statements, receivables, histories and
' refund payees. Most getters create their object or collection on first read, so callers can add
' items without null checks; Invoice, NextActivity and Previews do not, and may return Nothing.
' All state lives in fields marked DataMember, so the serializer reads and writes the fields
' directly and bypasses SetFieldValue. The Children property builds a cached, name-keyed registry
' of getter and setter delegates over these members. The serialization callbacks turn blank values
' into Nothing before writing and back into empty values afterwards and after reading.
#Region "Imports"

Imports Diamond.Common.Objects.PayrollDeduction
Imports System.Runtime.Serialization

#End Region 'Imports

Namespace Objects.Billing

  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  <KnownType(GetType(AccountHistory))> _
  <KnownType(GetType(CashDetail))> _
  <KnownType(GetType(Statement))> _
  <KnownType(GetType(AccountReceivable))> _
  <KnownType(GetType(Future))> _
  <KnownType(GetType(History))> _
  <KnownType(GetType(CheckAutoRefundPayee))> _
  <KnownType(GetType(InvoiceDueDate))> _
  <KnownType(GetType(BillingAccountPolicyLink))> _
  Partial Public Class Data
    Inherits InsObject

#Region "Constructor"

    ''' <summary>
    ''' Sets no state of its own; child objects and collections are created later by their getters,
    ''' not here.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

#End Region 'Constructor

#Region "Public Properties"

    ''' <summary>
    ''' Shadows hides any same-named base member, so code holding this object as InsObject does not
    ''' reach this property. The setter is Protected Friend, so only this assembly or subclasses can
    ''' replace the account, while the getter lazily supplies an empty one.
    ''' </summary>
    Public Shadows Property Account() As Account
      Get
        If m_Account Is Nothing Then
          m_Account = New Account
        End If
        Return m_Account
      End Get
      Protected Friend Set(ByVal Value As Account)
        Me.SetFieldValue(Of Account)(m_Account, Value, "Account", False)
      End Set
    End Property
    ''' <summary>
    ''' With EmitDefaultValue False, a Nothing account is left out of the serialized output. After a
    ''' read that lacks it, the field stays Nothing until the getter fills it.
    ''' </summary>
    <DataMember(Name:="Account", EmitDefaultValue:=False)> _
    Protected m_Account As Account

    ''' <summary>
    ''' No lazy creation here, so this returns Nothing until a value is set or deserialized. Callers
    ''' must check for Nothing before adding invoices.
    ''' </summary>
    Public Shadows Property Invoice As InsCollection(Of Invoice)
      Get
        Return m_Invoice
      End Get
      Set(ByVal Value As InsCollection(Of Invoice))
        Me.SetFieldValue(Of InsCollection(Of Invoice))(m_Invoice, Value, "Invoice", False)
      End Set
    End Property

    ' Next Activity
    Public Shadows Property NextActivity As NextActivity
      Get
        ' Like Invoice, this can return Nothing; nothing is created on read.
        Return m_NextActivity
      End Get
      Set(ByVal Value As NextActivity)
        Me.SetFieldValue(Of NextActivity)(m_NextActivity, Value, "NextActivity", False)
      End Set
    End Property
    <DataMember(Name:="NextActivity", EmitDefaultValue:=False)> _
    Protected m_NextActivity As NextActivity

    ''' <summary>
    ''' Same pattern as Account: a new empty instance on first read, and a setter limited to this
    ''' assembly and subclasses.
    ''' </summary>
    Public Shadows Property BillingPolicyInfo As BillingPolicyInfo
      Get
        If m_BillingPolicyInfo Is Nothing Then
          m_BillingPolicyInfo = New BillingPolicyInfo
        End If
        Return m_BillingPolicyInfo
      End Get
      Protected Friend Set(ByVal Value As BillingPolicyInfo)
        Me.SetFieldValue(Of BillingPolicyInfo)(m_BillingPolicyInfo, Value, "BillingPolicyInfo", False)
      End Set
    End Property
    ''' <summary>
    ''' Omitted from output while Nothing, which happens only if the getter has never been read.
    ''' </summary>
    <DataMember(Name:="BillingPolicyInfo", EmitDefaultValue:=False)> _
    Protected m_BillingPolicyInfo As BillingPolicyInfo

    ''' <summary>
    ''' TaxRate information of State
    ''' </summary>
    Public Shadows Property TaxRate As TaxRate
      Get
        ' Reading TaxRate always yields an object; an unread rate stays Nothing and is not
        ' serialized.
        If m_TaxRate Is Nothing Then
          m_TaxRate = New TaxRate
        End If
        Return m_TaxRate
      End Get
      Protected Friend Set(ByVal Value As TaxRate)
        Me.SetFieldValue(Of TaxRate)(m_TaxRate, Value, "TaxRate", False)
      End Set
    End Property
    <DataMember(Name:="TaxRate", EmitDefaultValue:=False)> _
    Protected m_TaxRate As TaxRate
#End Region 'Public Properties

#Region "Properties Transient"

    ''' <summary>
    ''' List of AccountHistory applied Policy
    ''' </summary>
    Public Shadows Property AccountHistory As InsCollection(Of AccountHistory)
      Get
        ' Because the setter is public, a caller can assign Nothing. The next read then replaces
        ' it with a new empty collection rather than returning Nothing.
        If m_AccountHistory Is Nothing Then
          m_AccountHistory = New InsCollection(Of AccountHistory)
        End If
        Return m_AccountHistory
      End Get
      Set(ByVal Value As InsCollection(Of AccountHistory))
        ' The last SetFieldValue argument is False here, as for every object and collection
        ' property in this class. The scalar billing properties further down pass True.
        Me.SetFieldValue(Of InsCollection(Of AccountHistory))(m_AccountHistory, Value, "AccountHistory", False)
      End Set
    End Property

    Public Shadows Property CashDetails As InsCollection(Of CashDetail)
      Get
        If m_CashDetails Is Nothing Then
          m_CashDetails = New InsCollection(Of CashDetail)
        End If
        Return m_CashDetails
      End Get
      Set(ByVal Value As InsCollection(Of CashDetail))
        Me.SetFieldValue(Of InsCollection(Of CashDetail))(m_CashDetails, Value, "CashDetails", False)
      End Set
    End Property

    ''' <summary>
    ''' StatementDetails and Statements hold the same item type but use separate fields and separate
    ''' serialized names, so items in one never appear in the other.
    ''' </summary>
    Public Shadows Property StatementDetails As InsCollection(Of Statement)
      Get
        If m_StatementDetails Is Nothing Then
          m_StatementDetails = New InsCollection(Of Statement)
        End If
        Return m_StatementDetails
      End Get
      Set(ByVal Value As InsCollection(Of Statement))
        Me.SetFieldValue(Of InsCollection(Of Statement))(m_StatementDetails, Value, "StatementDetails", False)
      End Set
    End Property

    Public Shadows Property Statements As InsCollection(Of Statement)
      Get
        If m_Statements Is Nothing Then
          m_Statements = New InsCollection(Of Statement)
        End If
        Return m_Statements
      End Get
      Set(ByVal Value As InsCollection(Of Statement))
        Me.SetFieldValue(Of InsCollection(Of Statement))(m_Statements, Value, "Statements", False)
      End Set
    End Property

    ''' <summary>
    ''' FutureCredits and Futures are likewise independent collections of the same Future type, each
    ''' with its own field.
    ''' </summary>
    Public Shadows Property FutureCredits As InsCollection(Of Future)
      Get
        If m_FutureCredits Is Nothing Then
          m_FutureCredits = New InsCollection(Of Future)
        End If
        Return m_FutureCredits
      End Get
      Set(ByVal Value As InsCollection(Of Future))
        Me.SetFieldValue(Of InsCollection(Of Future))(m_FutureCredits, Value, "FutureCredits", False)
      End Set
    End Property

    Public Shadows Property Futures As InsCollection(Of Future)
      Get
        If m_Futures Is Nothing Then
          m_Futures = New InsCollection(Of Future)
        End If
        Return m_Futures
      End Get
      Set(ByVal Value As InsCollection(Of Future))
        Me.SetFieldValue(Of InsCollection(Of Future))(m_Futures, Value, "Futures", False)
      End Set
    End Property

    Public Shadows Property AccountReceivables As InsCollection(Of AccountReceivable)
      Get
        If m_AccountReceivables Is Nothing Then
          m_AccountReceivables = New InsCollection(Of AccountReceivable)
        End If
        Return m_AccountReceivables
      End Get
      Set(ByVal Value As InsCollection(Of AccountReceivable))
        Me.SetFieldValue(Of InsCollection(Of AccountReceivable))(m_AccountReceivables, Value, "AccountReceivables", False)
      End Set
    End Property

    Public Shadows Property Histories As InsCollection(Of History)
      Get
        If m_Histories Is Nothing Then
          m_Histories = New InsCollection(Of History)
        End If
        Return m_Histories
      End Get
      Set(ByVal Value As InsCollection(Of History))
        Me.SetFieldValue(Of InsCollection(Of History))(m_Histories, Value, "Histories", False)
      End Set
    End Property

    ''' <summary>
    ''' The item type comes from the Policy namespace, but the collection is created and set the
    ''' same way as the billing collections.
    ''' </summary>
    Public Shadows Property MiscCharges As InsCollection(Of Diamond.Common.Objects.Policy.MiscCharge)
      Get
        If m_MiscCharges Is Nothing Then
          m_MiscCharges = New InsCollection(Of Diamond.Common.Objects.Policy.MiscCharge)
        End If
        Return m_MiscCharges
      End Get
      Set(ByVal Value As InsCollection(Of Diamond.Common.Objects.Policy.MiscCharge))
        Me.SetFieldValue(Of InsCollection(Of Diamond.Common.Objects.Policy.MiscCharge))(m_MiscCharges, Value, "MiscCharges", False)
      End Set
    End Property

    Public Shadows Property CheckAutoRefundPayees As InsCollection(Of CheckAutoRefundPayee)
      Get
        If m_CheckAutoRefundPayees Is Nothing Then
          m_CheckAutoRefundPayees = New InsCollection(Of CheckAutoRefundPayee)
        End If
        Return m_CheckAutoRefundPayees
      End Get
      Set(ByVal Value As InsCollection(Of CheckAutoRefundPayee))
        Me.SetFieldValue(Of InsCollection(Of CheckAutoRefundPayee))(m_CheckAutoRefundPayees, Value, "CheckAutoRefundPayees", False)
      End Set
    End Property

    ''' <summary>
    ''' Unlike most collections here, Previews is not created on read and returns Nothing until
    ''' assigned or deserialized.
    ''' </summary>
    Public Shadows Property Previews As InsCollection(Of PayPlanPreview)
      Get
        Return m_Previews
      End Get
      Set(ByVal Value As InsCollection(Of PayPlanPreview))
        Me.SetFieldValue(Of InsCollection(Of PayPlanPreview))(m_Previews, Value, "Previews", False)
      End Set
    End Property

    Public Shadows Property InvoiceDueDate As InsCollection(Of InvoiceDueDate)
      Get
        If m_InvoiceDueDate Is Nothing Then
          m_InvoiceDueDate = New InsCollection(Of InvoiceDueDate)
        End If
        Return m_InvoiceDueDate
      End Get
      Set(ByVal Value As InsCollection(Of InvoiceDueDate))
        Me.SetFieldValue(Of InsCollection(Of InvoiceDueDate))(m_InvoiceDueDate, Value, "InvoiceDueDate", False)
      End Set
    End Property

    ''' <summary>
    ''' Lazily created like the others.
    ''' </summary>
    Public Shadows Property BillingAccountPolicyLinks As InsCollection(Of BillingAccountPolicyLink)
      Get
        If m_BillingAccountPolicyLinks Is Nothing Then
          m_BillingAccountPolicyLinks = New InsCollection(Of BillingAccountPolicyLink)
        End If
        Return m_BillingAccountPolicyLinks
      End Get
      Set(ByVal Value As InsCollection(Of BillingAccountPolicyLink))
        Me.SetFieldValue(Of InsCollection(Of BillingAccountPolicyLink))(m_BillingAccountPolicyLinks, Value, "BillingAccountPolicyLinks", False)
      End Set
    End Property

    Public Shadows Property PayrollDeductionInstallmentSchedule As InsCollection(Of Diamond.Common.Objects.PayrollDeduction.PayrollDeductionInstallmentSchedule)
      Get
        If m_PayrollDeductionInstallmentSchedule Is Nothing Then
          m_PayrollDeductionInstallmentSchedule = New InsCollection(Of Diamond.Common.Objects.PayrollDeduction.PayrollDeductionInstallmentSchedule)
        End If
        Return m_PayrollDeductionInstallmentSchedule
      End Get
      Set(ByVal Value As InsCollection(Of Diamond.Common.Objects.PayrollDeduction.PayrollDeductionInstallmentSchedule))
        Me.SetFieldValue(Of InsCollection(Of Diamond.Common.Objects.PayrollDeduction.PayrollDeductionInstallmentSchedule))(m_PayrollDeductionInstallmentSchedule, Value, "PayrollDeductionInstallmentSchedule", False)
      End Set
    End Property

#End Region 'Properties Transient

#Region "Children"

    ''' <summary>
    ''' Built once and cached in m_Children; later reads return the same registry. Members not added
    ''' below, such as Previews, BillingAccountPolicyLinks and PayrollDeductionInstallmentSchedule,
    ''' cannot be reached through it.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
      Get
        If m_Children Is Nothing Then
          ' Seeded with the base class registry, so entries defined by InsObject stay available
          ' alongside the ones added here.
          m_Children = New Children(Of Data)(MyBase.Children)
          ' Each entry pairs a name with a getter and a setter delegate that go through the public
          ' properties. Reading Account through the registry therefore creates an empty account
          ' when none exists, and writing it uses the Protected Friend setter, which is reachable
          ' from here.
          m_Children.Add(Of Account)("Account", Function(x) x.Account, Sub(x, y) x.Account = y)
          m_Children.Add(Of InsCollection(Of Invoice))("Invoice", Function(x) x.Invoice, Sub(x, y) x.Invoice = y)
          m_Children.Add(Of NextActivity)("NextActivity", Function(x) x.NextActivity, Sub(x, y) x.NextActivity = y)
          m_Children.Add(Of BillingPolicyInfo)("BillingPolicyInfo", Function(x) x.BillingPolicyInfo, Sub(x, y) x.BillingPolicyInfo = y)
          m_Children.Add(Of TaxRate)("TaxRate", Function(x) x.TaxRate, Sub(x, y) x.TaxRate = y)

          ' Property Transient
          m_Children.Add(Of InsCollection(Of AccountHistory))("AccountHistory", Function(x) x.AccountHistory, Sub(x, y) x.AccountHistory = y)
          m_Children.Add(Of InsCollection(Of CashDetail))("CashDetails", Function(x) x.CashDetails, Sub(x, y) x.CashDetails = y)
          m_Children.Add(Of InsCollection(Of Statement))("StatementDetails", Function(x) x.StatementDetails, Sub(x, y) x.StatementDetails = y)
          m_Children.Add(Of InsCollection(Of Statement))("Statements", Function(x) x.Statements, Sub(x, y) x.Statements = y)
          m_Children.Add(Of InsCollection(Of Future))("FutureCredits", Function(x) x.FutureCredits, Sub(x, y) x.FutureCredits = y)
          m_Children.Add(Of InsCollection(Of Future))("Futures", Function(x) x.Futures, Sub(x, y) x.Futures = y)
          m_Children.Add(Of InsCollection(Of AccountReceivable))("AccountReceivables", Function(x) x.AccountReceivables, Sub(x, y) x.AccountReceivables = y)
          m_Children.Add(Of InsCollection(Of History))("Histories", Function(x) x.Histories, Sub(x, y) x.Histories = y)
          m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Policy.MiscCharge))("MiscCharges", Function(x) x.MiscCharges, Sub(x, y) x.MiscCharges = y)
          m_Children.Add(Of InsCollection(Of CheckAutoRefundPayee))("CheckAutoRefundPayees", Function(x) x.CheckAutoRefundPayees, Sub(x, y) x.CheckAutoRefundPayees = y)
          ' The registration order below follows the property order above; the names match the
          ' DataMember names used for the same fields.
          m_Children.Add(Of InsCollection(Of InvoiceDueDate))("InvoiceDueDate", Function(x) x.InvoiceDueDate, Sub(x, y) x.InvoiceDueDate = y)

        End If
        Return m_Children
      End Get
    End Property
    ''' <summary>
    ''' NonSerialized keeps the delegate registry out of binary serialization; it has no DataMember,
    ''' so data contract output skips it too. After deserialization the field is Nothing, and
    ''' Children rebuilds the registry on the next read.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of Data)

#End Region 'Children

#Region "Serialization"

    '----------------------------------------------------------------------------------------------------
    '     Serialization/Deserialization customizations
    '----------------------------------------------------------------------------------------------------

#Region "Serializing Methods"

    ''' <summary>
    ''' Runs just before the serializer reads the fields. Blank values are set to Nothing so that,
    ''' with EmitDefaultValue False, they can be left out of the output.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

      ' A typed Nothing constant, so the assignment below stores a null String reference rather
      ' than an empty string.
      Const NOTHING_STRING As String = Nothing

      ' HurricaneBlackoutdscr
      If (String.IsNullOrWhiteSpace(m_HurricaneBlackoutDscr)) Then
        ' A whitespace-only description such as "   " is treated as blank and replaced by Nothing
        ' here.
        m_HurricaneBlackoutDscr = NOTHING_STRING
      End If

      ' Each date is checked on its own; an empty date is switched to its nothing state before
      ' writing.
      If m_HurricaneExpDate.IsEmpty Then
        m_HurricaneExpDate.SetToNothing()
      End If

      If (m_CarryDate.IsEmpty) Then
        m_CarryDate.SetToNothing()
      End If

    End Sub

    ''' <summary>
    ''' Runs after writing and undoes the OnSerializing changes, so the object keeps using empty
    ''' values in memory. A description that was "   " comes back as "", not as its old whitespace.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

      ' Empty string used to restore the description after writing.
      Const EMPTY_STRING As String = ""

      ' HurricaneBlackoutdscr
      If m_HurricaneBlackoutDscr Is Nothing Then
        m_HurricaneBlackoutDscr = EMPTY_STRING
      End If

      ' Dates set to nothing by OnSerializing return to empty here. The check is on IsNothing, so
      ' a date that was already in the nothing state before serializing also becomes empty.
      If m_HurricaneExpDate.IsNothing Then
        m_HurricaneExpDate.SetToEmpty()
      End If

      If m_CarryDate.IsNothing Then
        m_CarryDate.SetToEmpty()
      End If

    End Sub


#End Region 'Serializing Methods

#Region "Deserializing Methods"

    ''' <summary>
    ''' DataContractSerializer does not run constructors or field initializers, and omitted members
    ''' keep their default values. This callback brings such fields back to the empty values the
    ''' rest of the code expects.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

      ' Empty string assigned when the description was omitted or read as null.
      Const EMPTY_STRING As String = ""

      ' HurricaneBlackoutdscr
      If m_HurricaneBlackoutDscr Is Nothing Then
        m_HurricaneBlackoutDscr = EMPTY_STRING
      End If

      ' A date omitted from the input, or read in its nothing state, is set to empty, matching the
      ' state left by OnSerialized.
      If m_HurricaneExpDate.IsNothing Then
        m_HurricaneExpDate.SetToEmpty()
      End If

      If m_CarryDate.IsNothing Then
        m_CarryDate.SetToEmpty()
      End If

    End Sub

#End Region 'Deserializing Methods

#End Region 'Serialization

#Region "Public Properties Billing"

    ''' <summary>
    ''' Hurricane Expiration Date
    ''' </summary>
    Public Property HurricaneExpDate As InsDateTime
      Get
        Return m_HurricaneExpDate
      End Get
      Set(ByVal Value As InsDateTime)
        ' Scalar billing properties pass True as the last SetFieldValue argument, unlike the child
        ' object and collection properties above.
        Me.SetFieldValue(Of InsDateTime)(m_HurricaneExpDate, Value, "HurricaneExpDate", True)
      End Set
    End Property
    <DataMember(Name:="HurricaneExpDate", EmitDefaultValue:=False)> _
    Protected m_HurricaneExpDate As InsDateTime

    ''' <summary>
    ''' Hurricane Blackout Dscr
    ''' </summary>
    Public Property HurricaneBlackoutDscr As String
      Get
        Return m_HurricaneBlackoutDscr
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(Of String)(m_HurricaneBlackoutDscr, Value, "HurricaneBlackoutDscr", True)
      End Set
    End Property
    ''' <summary>
    ''' The String.Empty initializer applies only when a constructor runs; after a data contract
    ''' read, OnDeserialized supplies the empty value instead.
    ''' </summary>
    <DataMember(Name:="HurricaneBlackoutDscr", EmitDefaultValue:=False)> _
    Protected m_HurricaneBlackoutDscr As String = String.Empty

    ''' <summary>
    ''' Hurricane Blackout Id
    ''' </summary>
    Public Property HurricaneBlackoutId As Integer
      Get
        Return m_HurricaneBlackoutId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_HurricaneBlackoutId, Value, "HurricaneBlackoutId", True)
      End Set
    End Property
    ''' <summary>
    ''' With EmitDefaultValue False, an id of 0 is not written, and it reads back as 0 because the
    ''' field keeps its default.
    ''' </summary>
    <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)> _
    Protected m_HurricaneBlackoutId As Integer

    Public Property CarryDate As InsDateTime
      Get
        Return m_CarryDate
      End Get
      Set(ByVal Value As InsDateTime)
        Me.SetFieldValue(Of InsDateTime)(m_CarryDate, Value, "CarryDate", True)
      End Set
    End Property
    ''' <summary>
    ''' Blanked by OnSerializing and restored by OnSerialized and OnDeserialized, in the same way as
    ''' HurricaneExpDate.
    ''' </summary>
    <DataMember(Name:="CarryDate", EmitDefaultValue:=False)> _
    Protected m_CarryDate As InsDateTime

    Public Property Preview As Boolean
      Get
        Return m_Preview
      End Get
      Set(ByVal Value As Boolean)
        Me.SetFieldValue(Of Boolean)(m_Preview, Value, "Preview", True)
      End Set
    End Property
    ''' <summary>
    ''' False is the default, so only a True preview flag appears in the output.
    ''' </summary>
    <DataMember(Name:="Preview", EmitDefaultValue:=False)> _
    Protected m_Preview As Boolean

    Public Property DefaultStmtToAccountDetail As Boolean
      Get
        Return m_DefaultStmtToAccountDetail
      End Get
      Set(ByVal Value As Boolean)
        Me.SetFieldValue(Of Boolean)(m_DefaultStmtToAccountDetail, Value, "DefaultStmtToAccountDetail", True)
      End Set
    End Property
    <DataMember(Name:="DefaultStmtToAccountDetail", EmitDefaultValue:=False)> _
    Protected m_DefaultStmtToAccountDetail As Boolean

    Public Property PolicyId As Integer
      Get
        Return m_PolicyId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(Of Integer)(m_PolicyId, Value, "PolicyId", True)
      End Set
    End Property
    ''' <summary>
    ''' A PolicyId of 0 is omitted when writing and reads back as 0.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer

    Public Property DoesPolicyHavePendingRefund As Boolean
      Get
        Return m_DoesPolicyHavePendingRefund
      End Get
      Set(ByVal Value As Boolean)
        Me.SetFieldValue(Of Boolean)(m_DoesPolicyHavePendingRefund, Value, "DoesPolicyHavePendingRefund", True)
      End Set
    End Property
    ''' <summary>
    ''' Like the other Boolean flags, it is written only when True.
    ''' </summary>
    <DataMember(Name:="DoesPolicyHavePendingRefund", EmitDefaultValue:=False)> _
    Protected m_DoesPolicyHavePendingRefund As Boolean
    ''' <summary>
    ''' These fields back the collection properties above. EmitDefaultValue False omits only a
    ''' Nothing collection; a collection created by a getter, even an empty one, is still written.
    ''' </summary>
    <DataMember(Name:="AccountHistory", EmitDefaultValue:=False)>
    Private m_AccountHistory As InsCollection(Of AccountHistory)
    <DataMember(Name:="AccountReceivables", EmitDefaultValue:=False)>
    Private m_AccountReceivables As InsCollection(Of AccountReceivable)
    <DataMember(Name:="BillingAccountPolicyLinks", EmitDefaultValue:=False)>
    Private m_BillingAccountPolicyLinks As InsCollection(Of BillingAccountPolicyLink)
    <DataMember(Name:="CashDetails", EmitDefaultValue:=False)>
    Private m_CashDetails As InsCollection(Of CashDetail)
    <DataMember(Name:="CheckAutoRefundPayees", EmitDefaultValue:=False)>
    Private m_CheckAutoRefundPayees As InsCollection(Of CheckAutoRefundPayee)
    <DataMember(Name:="FutureCredits", EmitDefaultValue:=False)>
    Private m_FutureCredits As InsCollection(Of Future)
    <DataMember(Name:="Futures", EmitDefaultValue:=False)>
    Private m_Futures As InsCollection(Of Future)
    <DataMember(Name:="Histories", EmitDefaultValue:=False)>
    Private m_Histories As InsCollection(Of History)
    ''' <summary>
    ''' Backs Invoice, which is never lazily created, so it is omitted from output until a
    ''' collection is assigned.
    ''' </summary>
    <DataMember(Name:="Invoice", EmitDefaultValue:=False)>
    Private m_Invoice As InsCollection(Of Invoice)
    <DataMember(Name:="InvoiceDueDate", EmitDefaultValue:=False)>
    Private m_InvoiceDueDate As InsCollection(Of InvoiceDueDate)
    <DataMember(Name:="MiscCharges", EmitDefaultValue:=False)>
    Private m_MiscCharges As InsCollection(Of Diamond.Common.Objects.Policy.MiscCharge)
    ''' <summary>
    ''' Serialized under its property name, like the other collection fields; the getter creates it
    ''' when first read.
    ''' </summary>
    <DataMember(Name:="PayrollDeductionInstallmentSchedule", EmitDefaultValue:=False)>
    Private m_PayrollDeductionInstallmentSchedule As InsCollection(Of Diamond.Common.Objects.PayrollDeduction.PayrollDeductionInstallmentSchedule)
    ''' <summary>
    ''' Backs Previews, which has no lazy creation; it is omitted while Nothing and stays Nothing
    ''' after a read that lacks it.
    ''' </summary>
    <DataMember(Name:="Previews", EmitDefaultValue:=False)>
    Private m_Previews As InsCollection(Of PayPlanPreview)
    <DataMember(Name:="StatementDetails", EmitDefaultValue:=False)>
    Private m_StatementDetails As InsCollection(Of Statement)
    ''' <summary>
    ''' Kept separate from m_StatementDetails even though the item type is the same.
    ''' </summary>
    <DataMember(Name:="Statements", EmitDefaultValue:=False)>
    Private m_Statements As InsCollection(Of Statement)

#End Region 'Public Properties Billing

  End Class 'Data

End Namespace 'Billing
