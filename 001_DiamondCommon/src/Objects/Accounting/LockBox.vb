' Defines two serializable records, a lockbox header and its detail rows, each mapped column by
' column to a database table through DataField attributes and exposed to data-contract
' serialization through DataMember names. Every property setter routes through the base
' InsTableObject's SetFieldValue instead of assigning the field directly. The header holds its
' details in a lazily created collection and registers that collection in its Children map under
' "Details". Both classes use serialization callbacks. Blank strings and empty dates are switched
' to Nothing just before writing and switched back to empty afterwards and after reading, so in
' normal use these fields hold empty values rather than Nothing.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.History

Namespace Objects.Accounting
    <Serializable()> _
     <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(LockBoxDetail))> _
    <DataTable("Connection_Company", "AccountingLockbox", "accountinglockbox_id", New String() {"accountinglockbox_id"})> _
    Partial Public Class LockBox
        Inherits InsTableObject
#Region " Member Variables "
        ''' <summary>
        ''' With EmitDefaultValue False, a zero id, count or amount, or a False flag, is left out of
        ''' the serialized output and reads back as that same default, so such values still
        ''' round-trip.
        ''' </summary>
        <DataField("accountinglockbox_id")> _
      <DataMember(Name:="AccountingLockBoxId", EmitDefaultValue:=False)> _
       Protected m_AccountingLockBoxId As Int32

        <DataField("num_batches")> _
         <DataMember(Name:="NumBatches", EmitDefaultValue:=False)> _
        Protected m_NumBatches As Integer

        <DataField("total_amount")> _
        <DataMember(Name:="TotalAmount", EmitDefaultValue:=False)> _
        Protected m_TotalAmount As Decimal

        <DataField("file_batches")> _
        <DataMember(Name:="FileBatches", EmitDefaultValue:=False)> _
        Protected m_FileBatches As Integer


        <DataField("file_amount")> _
        <DataMember(Name:="FileAmount", EmitDefaultValue:=False)> _
        Protected m_FileAmount As Decimal

        <DataField("is_auto_import")> _
        <DataMember(Name:="IsAutoImport", EmitDefaultValue:=False)> _
        Protected m_IsAutoImport As Boolean

        <DataField("date")> _
        <DataMember(Name:="Date", EmitDefaultValue:=False)> _
        Protected m_Date As InsDateTime

        <DataField("imported")> _
        <DataMember(Name:="Imported", EmitDefaultValue:=False)> _
        Protected m_Imported As Boolean


        <DataField("import_date")> _
        <DataMember(Name:="ImportDate", EmitDefaultValue:=False)> _
        Protected m_ImportDate As InsDateTime

        ''' <summary>
        ''' Initialized to String.Empty so a newly constructed object returns an empty string rather
        ''' than Nothing; the callbacks below keep that state across serialization.
        ''' </summary>
        <DataField("fileseq_num")> _
        <DataMember(Name:="FileSequenceNum", EmitDefaultValue:=False)> _
        Protected m_FileSequenceNum As String = String.Empty

        <DataField("file_lockbox_date")> _
        <DataMember(Name:="FileLockBoxDate", EmitDefaultValue:=False)> _
        Protected m_FileLockBoxDate As String = String.Empty


        ''' <summary>
        ''' Excluded from serialization, so each deserialized copy rebuilds its own Children map on
        ''' first access instead of carrying one over.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of LockBox)
        ''' <summary>
        ''' Serialized as a member but has no DataField, so it is not a column of the header row; it
        ''' can be Nothing until the Details getter first runs.
        ''' </summary>
        <DataMember(Name:="Details", EmitDefaultValue:=False)>
        Private m_Details As InsCollection(Of LockBoxDetail)

#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region " public Functions"

        Public Property AccountingLockBoxId() As Int32
            Get
                Return m_AccountingLockBoxId
            End Get
            Set(ByVal value As Int32)
                ' Each column-backed setter passes True as the last SetFieldValue argument, while
                ' the Details setter passes False; new column fields should follow the column
                ' pattern.
                SetFieldValue(m_AccountingLockBoxId, value, "AccountingLockBoxId", True)
            End Set
        End Property

        Public Property NumBatches() As Integer
            Get
                Return m_NumBatches
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumBatches, value, "NumBatches", True)
            End Set
        End Property

        Public Property TotalAmount() As Decimal
            Get
                Return m_TotalAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_TotalAmount, value, "TotalAmount", True)
            End Set
        End Property

        Public Property FileBatches() As Integer
            Get
                Return m_FileBatches
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FileBatches, value, "FileBatches", True)
            End Set
        End Property

        Public Property FileAmount() As Decimal
            Get
                Return m_FileAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_FileAmount, value, "FileAmount", True)
            End Set
        End Property


        Public Property IsAutoImport() As Boolean
            Get
                Return m_IsAutoImport
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsAutoImport, value, "IsAutoImport", True)
            End Set
        End Property

        ''' <summary>
        ''' Bracketed because Date is a reserved word in Visual Basic; the contract and column names
        ''' are still plain "Date".
        ''' </summary>
        Public Property [Date]() As InsDateTime
            Get
                Return m_Date
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_Date, value, "Date", True)
            End Set
        End Property

        Public Property Imported() As Boolean
            Get
                Return m_Imported
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Imported, value, "Imported", True)
            End Set
        End Property

        Public Property ImportDate() As InsDateTime
            Get
                Return m_ImportDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ImportDate, value, "ImportDate", True)
            End Set
        End Property

        Public Property FileSequenceNum() As String
            Get
                Return m_FileSequenceNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FileSequenceNum, value, "FileSequenceNum", True)
            End Set
        End Property

        Public Property FileLockBoxDate() As String
            Get
                Return m_FileLockBoxDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FileLockBoxDate, value, "FileLockBoxDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Callers can add details without a null check because the getter creates an empty
        ''' collection whenever the field is Nothing. This covers a fresh object, one whose Details
        ''' was omitted from the serialized data, and one whose setter received Nothing.
        ''' </summary>
        Public Property Details() As InsCollection(Of LockBoxDetail)
            Get
                If m_Details Is Nothing Then
                    m_Details = New InsCollection(Of LockBoxDetail)
                End If

                Return m_Details
            End Get
            Set(ByVal value As InsCollection(Of LockBoxDetail))
                ' Unlike the column fields, this passes False, and a Nothing value is accepted
                ' here and replaced by a new empty collection on the next Get.
                SetFieldValue(m_Details, value, "Details", False)
            End Set
        End Property

        ''' <summary>
        ''' Built once per instance by wrapping the base class's Children and adding a "Details"
        ''' entry whose lambdas read and assign the Details property. Going through the property
        ''' means the getter's lazy creation and the setter's SetFieldValue call both apply to
        ''' access by name.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of LockBox)(MyBase.Children)
                    m_Children.Add("Details", Function(x) x.Details, Sub(x, y) x.Details = y)

                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Runs just before the object is written. Because these members use EmitDefaultValue
        ''' False, turning blanks into Nothing keeps them out of the output. IsNullOrWhiteSpace also
        ''' catches whitespace-only text. For example, a FileSequenceNum of three spaces becomes
        ''' Nothing here, and OnSerializedMethod then sets it to String.Empty, so the spaces are not
        ''' kept on the live object.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileSequenceNum) Then
                m_FileSequenceNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FileLockBoxDate) Then
                m_FileLockBoxDate = Nothing
            End If
            ' Dates are cleared through their own IsEmpty and SetToNothing members rather than by
            ' assigning Nothing to the field.
            If m_Date.IsEmpty Then
                m_Date.SetToNothing()
            End If
            If m_ImportDate.IsEmpty Then
                m_ImportDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Runs after writing and undoes the changes made by OnSerializingMethod. Without it, the
        ''' live object would be left holding Nothing strings and dates after being serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_FileSequenceNum Is Nothing Then
                m_FileSequenceNum = String.Empty
            End If
            If m_FileLockBoxDate Is Nothing Then
                m_FileLockBoxDate = String.Empty
            End If
            If m_Date.IsNothing Then
                m_Date.SetToEmpty()
            End If
            If m_ImportDate.IsNothing Then
                m_ImportDate.SetToEmpty()
            End If

        End Sub

        ''' <summary>
        ''' Needed because the data-contract serializer does not run constructors or field
        ''' initializers. Any string or date omitted from the input would otherwise stay Nothing
        ''' instead of the empty value a constructed object starts with.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_FileSequenceNum Is Nothing Then
                m_FileSequenceNum = String.Empty
            End If
            If m_FileLockBoxDate Is Nothing Then
                m_FileLockBoxDate = String.Empty
            End If
            If m_Date.IsNothing Then
                m_Date.SetToEmpty()
            End If
            If m_ImportDate.IsNothing Then
                m_ImportDate.SetToEmpty()
            End If
        End Sub

#End Region


    End Class


    ''' <summary>
    ''' Maps one detail row to the AccountingLockboxDetail table, keyed by
    ''' accountinglockboxdetail_id. Its m_AccountingLockBoxId uses the same column name as the
    ''' header's key. Unlike LockBox, it registers no children.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "AccountingLockboxDetail", "accountinglockboxdetail_id", New String() {"accountinglockboxdetail_id"})> _
    Public Class LockBoxDetail
        Inherits InsTableObject

#Region " Member Variables "
        <DataField("accountinglockboxdetail_id")> _
      <DataMember(Name:="AccountingLockBoxDetailId", EmitDefaultValue:=False)> _
       Protected m_AccountingLockBoxDetailId As Int32

        <DataField("accountinglockbox_id")> _
        <DataMember(Name:="AccountingLockBoxId", EmitDefaultValue:=False)> _
        Protected m_AccountingLockBoxId As Int32

        <DataField("batch_id")> _
        <DataMember(Name:="BatchId", EmitDefaultValue:=False)> _
        Protected m_BatchId As Int32

        <DataField("item_id")> _
        <DataMember(Name:="ItemId", EmitDefaultValue:=False)> _
        Protected m_ItemId As Int32

        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Int32

        <DataField("policyno")> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String = String.Empty

        <DataField("billingcashinsource_id")> _
        <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> _
        Protected m_BillingCashInSourceId As Int32

        <DataField("check_num")> _
        <DataMember(Name:="CheckNum", EmitDefaultValue:=False)> _
        Protected m_CheckNum As String = String.Empty

        <DataField("amount")> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        <DataField("lockbox_date")> _
      <DataMember(Name:="LockBoxDate", EmitDefaultValue:=False)> _
       Protected m_LockBoxDate As InsDateTime

        <DataField("billingaccount_payment")> _
        <DataMember(Name:="BillingAccountPayment", EmitDefaultValue:=False)> _
        Protected m_BillingAccountPayment As Boolean

        <DataField("billingaccount_id")> _
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Int32

        <DataField("suspenseaccount_id")> _
        <DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> _
        Protected m_SuspenseAccountId As Int32

        ''' <summary>
        ''' Only field whose DataField attribute takes a second argument; it is stored as an Int32,
        ''' not a Boolean.
        ''' </summary>
        <DataField("valid_payment", True)> _
     <DataMember(Name:="ValidPayment", EmitDefaultValue:=False)> _
      Protected m_ValidPayment As Int32

#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region " public Functions"

        Public Property AccountingLockBoxDetailId() As Int32
            Get
                Return m_AccountingLockBoxDetailId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AccountingLockBoxDetailId, value, "AccountingLockBoxDetailId", True)
            End Set
        End Property

        Public Property AccountingLockBoxId() As Int32
            Get
                Return m_AccountingLockBoxId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AccountingLockBoxId, value, "AccountingLockBoxId", True)
            End Set
        End Property

        Public Property BatchId() As Int32
            Get
                Return m_BatchId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_BatchId, value, "BatchId", True)
            End Set
        End Property

        Public Property ItemId() As Int32
            Get
                Return m_ItemId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ItemId, value, "ItemId", True)
            End Set
        End Property

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property BillingCashInSourceId() As Int32
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_BillingCashInSourceId, value, "BillingCashInSourceId", True)
            End Set
        End Property

        Public Property CheckNum() As String
            Get
                Return m_CheckNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CheckNum, value, "CheckNum", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property LockBoxDate() As InsDateTime
            Get
                Return m_LockBoxDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LockBoxDate, value, "LockBoxDate", True)
            End Set
        End Property

        Public Property BillingAccountPayment() As Boolean
            Get
                Return m_BillingAccountPayment
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_BillingAccountPayment, value, "BillingAccountPayment", True)
            End Set

        End Property

        Public Property BillingAccountId() As Int32
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property

        Public Property SuspenseAccountId() As Int32
            Get
                Return m_SuspenseAccountId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_SuspenseAccountId, value, "SuspenseAccountId", True)
            End Set
        End Property

        Public Property ValidPayment() As Int32
            Get
                Return m_ValidPayment
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ValidPayment, value, "ValidPayment", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Same scheme as the header: blank PolicyNumber and CheckNum values and an empty
        ''' LockBoxDate become Nothing so EmitDefaultValue False omits them from the output. Any
        ''' field added later with this handling must appear in all three callbacks.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CheckNum) Then
                m_CheckNum = Nothing
            End If
            If m_LockBoxDate.IsEmpty Then
                m_LockBoxDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Restores empty strings and the empty date on the live object once writing has finished.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_CheckNum Is Nothing Then
                m_CheckNum = String.Empty
            End If
            If m_LockBoxDate.IsNothing Then
                m_LockBoxDate.SetToEmpty()
            End If

        End Sub

        ''' <summary>
        ''' Fills in empty values for members that were omitted on read, since the String.Empty
        ''' initializers above do not run during deserialization.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_CheckNum Is Nothing Then
                m_CheckNum = String.Empty
            End If
            If m_LockBoxDate.IsNothing Then
                m_LockBoxDate.SetToEmpty()
            End If
        End Sub

#End Region


    End Class

End Namespace
