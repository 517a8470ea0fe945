' Holds one policy-level history row: transaction type, reason, user and remark, status,
' effective, expiration, transaction and accounting dates, image numbers and several written and
' full-term premium amounts. The class attribute names a connection key, a view and a stored
' procedure, and each field pairs a DataField column name with a DataMember contract name. Every
' settable property writes through a base-class SetFieldValue routine instead of assigning the
' field directly. Three serialization callbacks work as a set. Before serializing, blank strings
' and empty dates are switched to their "nothing" form. After serializing, and again after
' deserializing, they are switched back, so code that uses the object sees empty strings and empty
' dates rather than Nothing.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Policy

    ''' <summary>
    ''' The Policy level historical data
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "vPolicyHistory", "assp_Policy_GetPolicyOnlyHistory", -1)> _
    Public Class History
        Inherits InsPolicyObject

#Region "Attribute declaration. Do NOT put code in this region."
        ''' <summary>
        ''' Because EmitDefaultValue is False on every member, a zero Decimal or Integer is left out
        ''' of the serialized output and reads back as zero on the receiving side. Renaming a
        ''' DataMember Name changes the wire contract that clients see.
        ''' </summary>
        <DataField("premium_prev_chg_written")> _
        <DataMember(Name:="PremiumPreviousChangeWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumPreviousChangeWritten As Decimal

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        <DataField("renewal_ver")> _
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> _
        Protected m_RenewalVersion As Integer

        <DataField("premium_chg_written")> _
        <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumChangeWritten As Decimal

        ''' <summary>
        ''' The InsDateTime fields are never null-checked by this class. The callbacks move them
        ''' between the empty state and the nothing state through IsEmpty, SetToNothing, IsNothing
        ''' and SetToEmpty.
        ''' </summary>
        <DataField("teff_date")> _
        <DataMember(Name:="TEffDate", EmitDefaultValue:=False)> _
        Protected m_TEffDate As InsDateTime

        <DataField("policystatuscode_id")> _
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> _
        Protected m_PolicyStatusCodeId As Integer

        <DataField("transreason")> _
        <DataMember(Name:="TransReason", EmitDefaultValue:=False)> _
        Protected m_TransReason As String = String.Empty

        <DataField("transreason_id")> _
        <DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)> _
        Protected m_TransactionReasonId As Integer

        <DataField("trans_date")> _
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> _
        Protected m_TransactionDate As InsDateTime

        <DataField("premium_fullterm")> _
        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)> _
        Protected m_PremiumFullterm As Decimal

        <DataField("premium_written")> _
        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumWritten As Decimal

        <DataField("teff_time")> _
        <DataMember(Name:="TEffTime", EmitDefaultValue:=False)> _
        Protected m_TEffTime As InsDateTime

        <DataField("trans_users_id")> _
        <DataMember(Name:="TransUsersId", EmitDefaultValue:=False)> _
        Protected m_TransUsersId As Integer

        <DataField("transtype_id")> _
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> _
        Protected m_TransTypeId As Integer

        <DataField("status")> _
        <DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As String = String.Empty

        <DataField("trans_remark")> _
        <DataMember(Name:="TransRemark", EmitDefaultValue:=False)> _
        Protected m_TransRemark As String = String.Empty

        <DataField("transuser")> _
        <DataMember(Name:="TransUser", EmitDefaultValue:=False)> _
        Protected m_TransUser As String = String.Empty

        <DataField("accounting_date")> _
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> _
        Protected m_AccountingDate As InsDateTime

        <DataField("texp_date")> _
        <DataMember(Name:="TExpDate", EmitDefaultValue:=False)> _
        Protected m_TExpDate As InsDateTime

        <DataField("reappliedfromimage_num")> _
        <DataMember(Name:="ReappliedFromImageNum", EmitDefaultValue:=False)> _
        Protected m_ReappliedFromImageNum As Integer

        <DataField("premium_diff_chg_written")> _
        <DataMember(Name:="PremiumDifferentChangeWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumDifferentChangeWritten As Decimal

        <DataField("transtype")> _
        <DataMember(Name:="TransType", EmitDefaultValue:=False)> _
        Protected m_TransType As String = String.Empty

        ''' <summary>
        ''' This field and TransactionSource are the only ones whose DataField carries a second True
        ''' argument. They are also the only ones exposed through read-only properties.
        ''' </summary>
        <DataField("premium_prevaudit_written", True)> _
        <DataMember(Name:="PremiumPreviousAuditWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumPreviousAuditWritten As Decimal

        ''' <summary>
        ''' Unlike the other string fields, this one has no String.Empty initializer, so a freshly
        ''' constructed instance holds Nothing here. Only the OnSerialized or OnDeserialized
        ''' callback turns it into String.Empty.
        ''' </summary>
        <DataField("transaction_source", True)> _
        <DataMember(Name:="TransactionSource", EmitDefaultValue:=False)> _
        Protected m_TransactionSource As String

        <DataField("previmage_num")> _
        <DataMember(Name:="PrevImageNum", EmitDefaultValue:=False)> _
        Protected m_PrevImageNum As Integer

        <DataField("initialreapplyimage_num")> _
        <DataMember(Name:="InitialReapplyImageNum", EmitDefaultValue:=False)> _
        Protected m_InitialReapplyImageNum As Integer
#End Region


#Region "Public properites. Use these properties to talk to attributes."

        ''' <summary>
        ''' Each getter returns the backing field as is. Each setter passes the field ByRef, the new
        ''' value and the property name to SetFieldValue, which therefore decides whether and how
        ''' the field is updated. Assigning m_ fields directly from a subclass skips that routine.
        ''' </summary>
        Public Property PremiumPreviousChangeWritten() As Decimal
            Get
                Return m_PremiumPreviousChangeWritten
            End Get
            Set(ByVal Value As Decimal)
                MyBase.SetFieldValue(m_PremiumPreviousChangeWritten, Value, "PremiumPreviousChangeWritten")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_Description, Value, "Description")
            End Set
        End Property

        Public Property RenewalVersion() As Integer
            Get
                Return m_RenewalVersion
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_RenewalVersion, Value, "RenewalVersion")
            End Set
        End Property

        Public Property PremiumChangeWritten() As Decimal
            Get
                Return m_PremiumChangeWritten
            End Get
            Set(ByVal Value As Decimal)
                MyBase.SetFieldValue(m_PremiumChangeWritten, Value, "PremiumChangeWritten")
            End Set
        End Property

        Public Property TEffDate() As InsDateTime
            Get
                Return m_TEffDate
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_TEffDate, Value, "TEffDate")
            End Set
        End Property

        Public Property PolicyStatusCodeId() As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_PolicyStatusCodeId, Value, "PolicyStatusCodeId")
            End Set
        End Property

        Public Property TransReason() As String
            Get
                Return m_TransReason
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_TransReason, Value, "TransReason")
            End Set
        End Property

        Public Property TransactionReasonId() As Integer
            Get
                Return m_TransactionReasonId
            End Get
            Set(ByVal Value As Integer)
                ' This setter alone calls SetFieldValue2 with an extra True argument, so
                ' TransactionReasonId changes take a different base-class path from every other
                ' property here.
                MyBase.SetFieldValue2(m_TransactionReasonId, Value, "TransactionReasonId", True)
            End Set
        End Property

        Public Property TransactionDate() As InsDateTime
            Get
                Return m_TransactionDate
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_TransactionDate, Value, "TransactionDate")
            End Set
        End Property

        Public Property PremiumFullterm() As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(ByVal Value As Decimal)
                MyBase.SetFieldValue(m_PremiumFullterm, Value, "PremiumFullterm")
            End Set
        End Property

        Public Property PremiumWritten() As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set(ByVal Value As Decimal)
                MyBase.SetFieldValue(m_PremiumWritten, Value, "PremiumWritten")
            End Set
        End Property

        Public Property TEffTime() As InsDateTime
            Get
                Return m_TEffTime
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_TEffTime, Value, "TEffTime")
            End Set
        End Property

        Public Property TransUsersId() As Integer
            Get
                Return m_TransUsersId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_TransUsersId, Value, "TransUsersId")
            End Set
        End Property

        Public Property TransTypeId() As Integer
            Get
                Return m_TransTypeId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_TransTypeId, Value, "TransTypeId")
            End Set
        End Property

        Public Property Status() As String
            Get
                Return m_Status
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_Status, Value, "Status")
            End Set
        End Property

        Public Property TransRemark() As String
            Get
                Return m_TransRemark
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_TransRemark, Value, "TransRemark")
            End Set
        End Property

        Public Property TransUser() As String
            Get
                Return m_TransUser
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_TransUser, Value, "TransUser")
            End Set
        End Property

        Public Property AccountingDate() As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_AccountingDate, Value, "AccountingDate")
            End Set
        End Property

        Public Property TExpDate() As InsDateTime
            Get
                Return m_TExpDate
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_TExpDate, Value, "TExpDate")
            End Set
        End Property

        Public Property ReappliedFromImageNum() As Integer
            Get
                Return m_ReappliedFromImageNum
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_ReappliedFromImageNum, Value, "ReappliedFromImageNum")
            End Set
        End Property

        Public Property PremiumDifferentChangeWritten() As Decimal
            Get
                Return m_PremiumDifferentChangeWritten
            End Get
            Set(ByVal Value As Decimal)
                MyBase.SetFieldValue(m_PremiumDifferentChangeWritten, Value, "PremiumDifferentChangeWritten")
            End Set
        End Property

        Public Property TransType() As String
            Get
                Return m_TransType
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_TransType, Value, "TransType")
            End Set
        End Property

        ''' <summary>
        ''' With no setter, the value can change only through code that writes the protected field
        ''' directly, such as deserialization or a derived class.
        ''' </summary>
        Public ReadOnly Property PremiumPreviousAuditWritten() As Decimal
            Get
                Return m_PremiumPreviousAuditWritten
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing on a new instance until a serialization round or deserialization has
        ''' run, because the field starts uninitialized.
        ''' </summary>
        Public ReadOnly Property TransactionSource() As String
            Get
                Return m_TransactionSource
            End Get
        End Property

        Public Property PrevImageNum() As Integer
            Get
                Return m_PrevImageNum
            End Get
            Set
                ' NameOf produces "PrevImageNum" at compile time, so the name passed to
                ' SetFieldValue stays in step if the property is renamed. The older setters above
                ' pass hand-typed literals instead.
                MyBase.SetFieldValue(m_PrevImageNum, Value, NameOf(Me.PrevImageNum))
            End Set
        End Property

        Public Property InitialReapplyImageNum() As Integer
            Get
                Return m_InitialReapplyImageNum
            End Get
            Set
                MyBase.SetFieldValue(m_InitialReapplyImageNum, Value, NameOf(Me.InitialReapplyImageNum))
            End Set
        End Property

#End Region


#Region "Serialization methods and Object Lifetime"

        ''' <summary>
        ''' Leaves every field at its declared initializer: six of the seven strings are
        ''' String.Empty, numbers are zero, and the InsDateTime fields hold their type's default.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Runs just before the object's members are written. Setting blank strings to Nothing lets
        ''' EmitDefaultValue:=False drop them from the output. It also mutates the live object, so
        ''' OnSerialized must undo it afterwards.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace treats whitespace as blank too. For example, a Description of
            ' three spaces becomes Nothing here and then String.Empty in OnSerialized, so after
            ' one serialization the in-memory value is "" rather than the original spaces.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_TransReason) Then m_TransReason = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
            If String.IsNullOrWhiteSpace(m_TransRemark) Then m_TransRemark = Nothing
            If String.IsNullOrWhiteSpace(m_TransUser) Then m_TransUser = Nothing
            If String.IsNullOrWhiteSpace(m_TransType) Then m_TransType = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionSource) Then m_TransactionSource = Nothing

            ' Dates get the same treatment through the InsDateTime API: an empty date is marked as
            ' nothing so it is written in its nothing form.
            If m_TEffDate.IsEmpty Then m_TEffDate.SetToNothing()
            If m_TransactionDate.IsEmpty Then m_TransactionDate.SetToNothing()
            If m_TEffTime.IsEmpty Then m_TEffTime.SetToNothing()
            If m_AccountingDate.IsEmpty Then m_AccountingDate.SetToNothing()
            If m_TExpDate.IsEmpty Then m_TExpDate.SetToNothing()
        End Sub


        ''' <summary>
        ''' Runs after the write completes and restores the invariant that the string fields are
        ''' never Nothing. Any string that OnSerializingMethod set to Nothing, including an
        ''' originally uninitialized TransactionSource, comes back as String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_TransReason Is Nothing Then m_TransReason = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_TransRemark Is Nothing Then m_TransRemark = String.Empty
            If m_TransUser Is Nothing Then m_TransUser = String.Empty
            If m_TransType Is Nothing Then m_TransType = String.Empty
            If m_TransactionSource Is Nothing Then m_TransactionSource = String.Empty

            ' Reverses the date step in OnSerializingMethod, turning any date marked nothing back
            ' into the empty state.
            If m_TEffDate.IsNothing Then m_TEffDate.SetToEmpty()
            If m_TransactionDate.IsNothing Then m_TransactionDate.SetToEmpty()
            If m_TEffTime.IsNothing Then m_TEffTime.SetToEmpty()
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_TExpDate.IsNothing Then m_TExpDate.SetToEmpty()
        End Sub


        ''' <summary>
        ''' Runs after the members have been read. Members omitted because of
        ''' EmitDefaultValue:=False are not supplied, and the serializer does not run field
        ''' initializers or the constructor, so absent strings arrive as Nothing. This callback
        ''' replaces them with String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_TransReason Is Nothing Then m_TransReason = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_TransRemark Is Nothing Then m_TransRemark = String.Empty
            If m_TransUser Is Nothing Then m_TransUser = String.Empty
            If m_TransType Is Nothing Then m_TransType = String.Empty
            If m_TransactionSource Is Nothing Then m_TransactionSource = String.Empty

            ' Absent or null dates likewise arrive in the nothing state and are set to empty, so
            ' the deserialized object matches what OnSerialized leaves on the sender's copy.
            If m_TEffDate.IsNothing Then m_TEffDate.SetToEmpty()
            If m_TransactionDate.IsNothing Then m_TransactionDate.SetToEmpty()
            If m_TEffTime.IsNothing Then m_TEffTime.SetToEmpty()
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_TExpDate.IsNothing Then m_TExpDate.SetToEmpty()
        End Sub

#End Region


    End Class

End Namespace
