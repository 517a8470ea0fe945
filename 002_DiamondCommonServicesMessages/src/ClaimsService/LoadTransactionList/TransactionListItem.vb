' Describes one row of a claim transaction list. It extends the shared Transaction object with
' display descriptions, user names, stop-payment details, per-bucket adjustment values, a reserve
' amount, check information and note counts. Every member is a data member with EmitDefaultValue
' off, so default values stay off the wire. The three serialization hooks work together to keep
' nine string fields free of Nothing in memory while sending no empty text. OnSerializing blanks
' whitespace strings to Nothing just before writing, OnSerialized puts String.Empty back
' afterwards, and OnDeserialized fills any missing string with String.Empty on the receiving side.
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.LoadTransactionList

  ''' <summary>
  ''' Both Serializable and DataContract are applied. The data contract serializer uses the
  ''' DataMember-marked fields below, and the DataField attributes on many of those fields carry a
  ''' second name alongside the wire name.
  ''' </summary>
  <Global.System.Serializable()> _
  <Global.System.Runtime.Serialization.DataContractAttribute()> _
  Public Class TransactionListItem
    Inherits Objects.Claims.Transaction.Transaction

    ''' <summary>
    ''' The constructor seeds only the two sticky note strings with String.Empty. The other seven
    ''' normalized strings stay Nothing on a new item until a serialization hook or a setter
    ''' replaces them. The data contract serializer does not run this constructor when reading,
    ''' which is why OnDeserializedMethod repeats the empty-string defaults.
    ''' </summary>
    Public Sub New()
      MyBase.New()
      Me.StickyNoteTitle = String.Empty
      Me.StickyNoteText = String.Empty
    End Sub

#Region " Properties "
    ''' <summary>
    ''' The description strings are among the nine normalized fields. A value that is empty or only
    ''' whitespace travels as an absent member and is read back as String.Empty.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="CategoryDescription", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("cat_dscr")> _
    Private m_CategoryDescription As String
    Public Property CategoryDescription() As String
      Get
        Return Me.m_CategoryDescription
      End Get
      Set(ByVal value As String)
        Me.m_CategoryDescription = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="TypeDescription", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("type_dscr")> _
    Private m_TypeDescription As String
    Public Property TypeDescription() As String
      Get
        Return Me.m_TypeDescription
      End Get
      Set(ByVal value As String)
        Me.m_TypeDescription = value
      End Set
    End Property

    ''' <summary>
    ''' UserName and ApprovedByUserName are plain strings. An all-space value, such as three blanks,
    ''' is lost: it arrives as String.Empty and is also left as String.Empty on the sending object
    ''' once serialization ends.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="UserName", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("user_name")> _
    Private m_UserName As String
    Public Property UserName() As String
      Get
        Return Me.m_UserName
      End Get
      Set(ByVal value As String)
        Me.m_UserName = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ApprovedByUserName", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("approvedby_user_name")> _
    Private m_ApprovedByUserName As String
    Public Property ApprovedByUserName() As String
      Get
        Return Me.m_ApprovedByUserName
      End Get
      Set(ByVal value As String)
        Me.m_ApprovedByUserName = value
      End Set
    End Property

    ''' <summary>
    ''' Status and PayType are free text, so any value passes through unchecked here. Blank text
    ''' gets the same Nothing-then-empty treatment as the other normalized strings.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Status", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("status")> _
    Private m_Status As String
    Public Property Status() As String
      Get
        Return Me.m_Status
      End Get
      Set(ByVal value As String)
        Me.m_Status = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PayType", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("pay_type")> _
    Private m_PayType As String
    Public Property PayType() As String
      Get
        Return Me.m_PayType
      End Get
      Set(ByVal value As String)
        Me.m_PayType = value
      End Set
    End Property

    ''' <summary>
    ''' An id of 0 is omitted from the message and reads back as 0. That makes 0 the only value that
    ''' cannot be told apart from a missing member.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimStopPmtId", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("claimstoppmt_id")> _
    Private m_ClaimStopPmtId As Integer
    Public Property ClaimStopPmtId() As Integer
      Get
        Return Me.m_ClaimStopPmtId
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimStopPmtId = value
      End Set
    End Property

    ''' <summary>
    ''' The Adjust members from here through AdjustOtherRecovery are Integer values. A 0 in any of
    ''' them is not sent, and the receiver's field keeps its default of 0, so dropping it changes
    ''' nothing on the reading side.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustIndemnityReserve", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_indemnity_reserve")> _
    Private m_AdjustIndemnityReserve As Integer
    Public Property AdjustIndemnityReserve() As Integer
      Get
        Return Me.m_AdjustIndemnityReserve
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustIndemnityReserve = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustIndemnityPaid", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_indemnity_paid")> _
    Private m_AdjustIndemnityPaid As Integer
    Public Property AdjustIndemnityPaid() As Integer
      Get
        Return Me.m_AdjustIndemnityPaid
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustIndemnityPaid = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustAlaeReserve", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_alae_reserve")> _
    Private m_AdjustAlaeReserve As Integer
    Public Property AdjustAlaeReserve() As Integer
      Get
        Return Me.m_AdjustAlaeReserve
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustAlaeReserve = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustAlaePaid", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_alae_paid")> _
    Private m_AdjustAlaePaid As Integer
    Public Property AdjustAlaePaid() As Integer
      Get
        Return Me.m_AdjustAlaePaid
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustAlaePaid = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustExpenseReserve", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_expense_reserve")> _
    Private m_AdjustExpenseReserve As Integer
    Public Property AdjustExpenseReserve() As Integer
      Get
        Return Me.m_AdjustExpenseReserve
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustExpenseReserve = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustExpensePaid", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_expense_paid")> _
    Private m_AdjustExpensePaid As Integer
    Public Property AdjustExpensePaid() As Integer
      Get
        Return Me.m_AdjustExpensePaid
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustExpensePaid = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustExpenseRecovery", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_expense_recovery")> _
    Private m_AdjustExpenseRecovery As Integer
    Public Property AdjustExpenseRecovery() As Integer
      Get
        Return Me.m_AdjustExpenseRecovery
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustExpenseRecovery = value
      End Set
    End Property

    ''' <summary>
    ''' Each Ant member sits beside its plain counterpart as a separate field: AdjustAntSalvage with
    ''' AdjustSalvage, AdjustAntSubro with AdjustSubro, and AdjustAntOtherRecovery with
    ''' AdjustOtherRecovery. Nothing in this class ties one value of a pair to the other.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustAntExpenseRecovery", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_ant_expense_recovery")> _
    Private m_AdjustAntExpenseRecovery As Integer
    Public Property AdjustAntExpenseRecovery() As Integer
      Get
        Return Me.m_AdjustAntExpenseRecovery
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustAntExpenseRecovery = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustAntSalvage", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_ant_salvage")> _
    Private m_AdjustAntSalvage As Integer
    Public Property AdjustAntSalvage() As Integer
      Get
        Return Me.m_AdjustAntSalvage
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustAntSalvage = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustSalvage", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_salvage")> _
    Private m_AdjustSalvage As Integer
    Public Property AdjustSalvage() As Integer
      Get
        Return Me.m_AdjustSalvage
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustSalvage = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustAntSubro", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_ant_subro")> _
    Private m_AdjustAntSubro As Integer
    Public Property AdjustAntSubro() As Integer
      Get
        Return Me.m_AdjustAntSubro
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustAntSubro = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustSubro", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_subro")> _
    Private m_AdjustSubro As Integer
    Public Property AdjustSubro() As Integer
      Get
        Return Me.m_AdjustSubro
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustSubro = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustAntOtherRecovery", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_ant_other_recovery")> _
    Private m_AdjustAntOtherRecovery As Integer
    Public Property AdjustAntOtherRecovery() As Integer
      Get
        Return Me.m_AdjustAntOtherRecovery
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustAntOtherRecovery = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AdjustOtherRecovery", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("adjust_other_recovery")> _
    Private m_AdjustOtherRecovery As Integer
    Public Property AdjustOtherRecovery() As Integer
      Get
        Return Me.m_AdjustOtherRecovery
      End Get
      Set(ByVal value As Integer)
        Me.m_AdjustOtherRecovery = value
      End Set
    End Property

    ''' <summary>
    ''' Reserve is a Decimal, so amounts keep exact cents; for example, 1250.75 survives the round
    ''' trip unchanged. A reserve of 0 is left off the message and reads back as 0.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Reserve", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("reserve")> _
    Private m_Reserve As Decimal
    Public Property Reserve() As Decimal
      Get
        Return Me.m_Reserve
      End Get
      Set(ByVal value As Decimal)
        Me.m_Reserve = value
      End Set
    End Property

    ''' <summary>
    ''' UserCode is normalized with the other strings, so a blank code arrives as String.Empty
    ''' rather than Nothing.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="UserCode", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("user_code")> _
    Private m_UserCode As String
    Public Property UserCode() As String
      Get
        Return Me.m_UserCode
      End Get
      Set(ByVal value As String)
        Me.m_UserCode = value
      End Set
    End Property

    ''' <summary>
    ''' The DataField name for ClearedDate is clearedbank_date. A Date left at its default (year 1,
    ''' January 1, midnight) is not written, so an item with no cleared date set arrives with that
    ''' same minimum date rather than any null marker.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ClearedDate", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("clearedbank_date")> _
    Private m_ClearedDate As Date
    Public Property ClearedDate() As Date
      Get
        Return Me.m_ClearedDate
      End Get
      Set(ByVal value As Date)
        Me.m_ClearedDate = value
      End Set
    End Property

    ''' <summary>
    ''' CheckInfo has no DataField attribute, no lazy creation and no serialization handling. It
    ''' stays Nothing unless assigned, so callers must check it before reading its members.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="CheckInfo", EmitDefaultValue:=False)> _
    Private m_CheckInfo As ClaimTransactionCheckInfo
    Public Property CheckInfo() As ClaimTransactionCheckInfo
      Get
        Return Me.m_CheckInfo
      End Get
      Set(ByVal value As ClaimTransactionCheckInfo)
        Me.m_CheckInfo = value
      End Set
    End Property

    ''' <summary>
    ''' StopPaymentStatus carries the claimstoppmtstatus_id field as a typed value. Like the other
    ''' members, its default value is omitted on the wire.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="StopPaymentStatus", EmitDefaultValue:=False)> _
    <Diamond.Common.Attributes.DataFieldAttribute("claimstoppmtstatus_id")> _
    Private m_StopPaymentStatus As ClaimStopPaymentStatus
    Public Property StopPaymentStatus() As ClaimStopPaymentStatus
      Get
        Return Me.m_StopPaymentStatus
      End Get
      Set(ByVal value As ClaimStopPaymentStatus)
        Me.m_StopPaymentStatus = value
      End Set
    End Property

    ''' <summary>
    ''' IsOffsetPayment uses the short DataMember form, which has the same effect as the full
    ''' attribute name. Only True is written.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="IsOffsetPayment", EmitDefaultValue:=False)> _
    Private m_IsOffsetPayment As Boolean
    Public Property IsOffsetPayment() As Boolean
      Get
        Return Me.m_IsOffsetPayment
      End Get
      Set(ByVal value As Boolean)
        Me.m_IsOffsetPayment = value
      End Set
    End Property

    ''' <summary>
    ''' NoteCount and StickyNoteCount are counts supplied by whoever fills the item. Nothing here
    ''' keeps them in step with StickyNoteTitle or StickyNoteText.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="NoteCount", EmitDefaultValue:=False)> _
    Private m_NoteCount As Integer
    Public Property NoteCount() As Integer
      Get
        Return Me.m_NoteCount
      End Get
      Set(ByVal value As Integer)
        Me.m_NoteCount = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="StickyNoteCount", EmitDefaultValue:=False)> _
    Private m_StickyNoteCount As Integer
    Public Property StickyNoteCount() As Integer
      Get
        Return Me.m_StickyNoteCount
      End Get
      Set(ByVal value As Integer)
        Me.m_StickyNoteCount = value
      End Set
    End Property

    ''' <summary>
    ''' The sticky note strings are the two set in the constructor, so a freshly built item reports
    ''' String.Empty for them before any serialization happens.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="StickyNoteTitle", EmitDefaultValue:=False)> _
    Private m_StickyNoteTitle As String
    Public Property StickyNoteTitle() As String
      Get
        Return Me.m_StickyNoteTitle
      End Get
      Set(ByVal value As String)
        Me.m_StickyNoteTitle = value
      End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="StickyNoteText", EmitDefaultValue:=False)> _
    Private m_StickyNoteText As String
    Public Property StickyNoteText() As String
      Get
        Return Me.m_StickyNoteText
      End Get
      Set(ByVal value As String)
        Me.m_StickyNoteText = value
      End Set
    End Property

    ''' <summary>
    ''' StickyNoteUrgent is Protected, unlike the Private fields above. Its setter goes through the
    ''' inherited SetFieldValue with True as the last argument rather than a plain assignment, while
    ''' changes to the other properties here bypass that call.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="StickyNoteUrgent", EmitDefaultValue:=False)> _
    Protected m_StickyNoteUrgent As Boolean
    Public Property StickyNoteUrgent() As Boolean
      Get
        Return Me.m_StickyNoteUrgent
      End Get
      Set(ByVal value As Boolean)
        Me.SetFieldValue(Of Boolean)(Me.m_StickyNoteUrgent, value, "StickyNoteUrgent", True)
      End Set
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' Runs just before the item is written. A string that is Nothing, empty or only whitespace
    ''' becomes Nothing, so EmitDefaultValue drops it; for example, a PayType of a single space is
    ''' set to Nothing and no PayType member is sent. This changes the sending object itself, which
    ''' is why OnSerializedMethod must follow.
    ''' </summary>
    <Global.System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
      If String.IsNullOrWhiteSpace(m_CategoryDescription) Then m_CategoryDescription = Nothing
      If String.IsNullOrWhiteSpace(m_TypeDescription) Then m_TypeDescription = Nothing
      If String.IsNullOrWhiteSpace(m_UserName) Then m_UserName = Nothing
      If String.IsNullOrWhiteSpace(m_ApprovedByUserName) Then m_ApprovedByUserName = Nothing
      If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
      If String.IsNullOrWhiteSpace(m_PayType) Then m_PayType = Nothing
      If String.IsNullOrWhiteSpace(m_UserCode) Then m_UserCode = Nothing
      If String.IsNullOrWhiteSpace(m_StickyNoteTitle) Then m_StickyNoteTitle = Nothing
      If String.IsNullOrWhiteSpace(m_StickyNoteText) Then m_StickyNoteText = Nothing
    End Sub
    ''' <summary>
    ''' Runs after writing and puts String.Empty back into any field the previous hook cleared, so
    ''' code still holding the object does not meet Nothing. The original whitespace is not
    ''' restored: a Status of two tabs ends as String.Empty.
    ''' </summary>
    <Global.System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
      If m_CategoryDescription Is Nothing Then m_CategoryDescription = String.Empty
      If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
      If m_UserName Is Nothing Then m_UserName = String.Empty
      If m_ApprovedByUserName Is Nothing Then m_ApprovedByUserName = String.Empty
      If m_Status Is Nothing Then m_Status = String.Empty
      If m_PayType Is Nothing Then m_PayType = String.Empty
      If m_UserCode Is Nothing Then m_UserCode = String.Empty
      If m_StickyNoteTitle Is Nothing Then m_StickyNoteTitle = String.Empty
      If m_StickyNoteText Is Nothing Then m_StickyNoteText = String.Empty
    End Sub
    ''' <summary>
    ''' Runs on the receiving side after all members are read. Members that were absent from the
    ''' message, either because they were blank on the sender or never set, are still Nothing at
    ''' this point. Each is replaced with String.Empty so readers can use the strings without null
    ''' checks.
    ''' </summary>
    <Global.System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
      If m_CategoryDescription Is Nothing Then m_CategoryDescription = String.Empty
      If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
      If m_UserName Is Nothing Then m_UserName = String.Empty
      If m_ApprovedByUserName Is Nothing Then m_ApprovedByUserName = String.Empty
      If m_Status Is Nothing Then m_Status = String.Empty
      If m_PayType Is Nothing Then m_PayType = String.Empty
      If m_UserCode Is Nothing Then m_UserCode = String.Empty
      If m_StickyNoteTitle Is Nothing Then m_StickyNoteTitle = String.Empty
      If m_StickyNoteText Is Nothing Then m_StickyNoteText = String.Empty
    End Sub
#End Region

  End Class

End Namespace
