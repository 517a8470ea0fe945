' Maps one row of the CheckItem table, keyed by checkitem_id, onto a serializable object built on
' InsTableObject. Each protected field has two mappings: a DataField attribute naming its database
' column, and a DataMember attribute naming it in the data contract with EmitDefaultValue:=False,
' so default values are left out of serialized output. Every property reads its field directly but
' writes through the inherited SetFieldValue. Three serialization callbacks share the text and
' date fields. Before writing, blank values become Nothing so they are omitted. After writing and
' after reading, Nothing is turned back into String.Empty or an empty InsDateTime, so the
' in-memory object holds empty values rather than Nothing.
#Region " Imports "

Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Checks

    ''' <summary>
    ''' The DataTable attribute passes "Connection_Company", the table name CheckItem, its key
    ''' column checkitem_id, and a one-element key array that repeats that column. A change to the
    ''' key column has to be made in both places and in the DataField on m_CheckItemId.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "CheckItem", "checkitem_id", _
      New String() {"checkitem_id"})> _
    Public Class CheckItem
        Inherits InsTableObject

        ''' <summary>
        ''' Only the base constructor is called here; the String.Empty defaults come from the field
        ''' initializers, which run as part of this constructor. The data contract serializer does
        ''' not call constructors or run initializers when it reads an object, which is why
        ''' OnDeserializedMethod restores the empty strings itself.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#Region " Public Properties "

#Region " CheckItemId "

        ''' <summary>
        ''' Int32 defaults to 0, and with EmitDefaultValue:=False an id of 0 is not written at all.
        ''' A reader that finds the member missing leaves the field at 0, so 0 round-trips as 0. The
        ''' same holds for every Int32 id field below.
        ''' </summary>
        <DataField("checkitem_id")> _
        <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> _
        Protected m_CheckItemId As Int32

        Public Property CheckItemId As Int32
            Get
                Return m_CheckItemId
            End Get
            Set(value As Int32)
                ' The setter does not assign m_CheckItemId directly. It passes the field, the new
                ' value, the property name as a string and True to the inherited SetFieldValue.
                ' Every setter in this class follows that shape, so a new property should do the
                ' same and pass its own exact name.
                Me.SetFieldValue(m_CheckItemId, value, "CheckItemId", True)
            End Set
        End Property

#End Region

#Region " PolicyId "

        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Int32

        Public Property PolicyId As Int32
            Get
                Return m_PolicyId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

#End Region

#Region " PolicyImageNum "

        <DataField("policyimage_num")> _
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Int32

        Public Property PolicyImageNum As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

#End Region

#Region " CheckId "

        <DataField("check_id")> _
        <DataMember(Name:="CheckId", EmitDefaultValue:=False)> _
        Protected m_CheckId As Int32

        Public Property CheckId As Int32
            Get
                Return m_CheckId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_CheckId, value, "CheckId", True)
            End Set
        End Property

#End Region

#Region " CheckTypeId "

        <DataField("checktype_id")> _
        <DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)> _
        Protected m_CheckTypeId As Int32

        Public Property CheckTypeId As Int32
            Get
                Return m_CheckTypeId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_CheckTypeId, value, "CheckTypeId", True)
            End Set
        End Property

#End Region

#Region " ProcessDate "

        ''' <summary>
        ''' ProcessDate is the first of three InsDateTime fields, with DateAdded and PrintDate. None
        ''' of them has an initializer, and they rely on the serialization callbacks to move between
        ''' the states reported by IsEmpty and IsNothing.
        ''' </summary>
        <DataField("process_date")> _
        <DataMember(Name:="ProcessDate", EmitDefaultValue:=False)> _
        Protected m_ProcessDate As InsDateTime

        Public Property ProcessDate As InsDateTime
            Get
                Return m_ProcessDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_ProcessDate, value, "ProcessDate", True)
            End Set
        End Property

#End Region

#Region " CompanyStateLob "

        <DataField("companystatelob_id")> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Int32

        Public Property CompanyStateLobId As Int32
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

#End Region

#Region " AgencyId "

        <DataField("agency_id")> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Int32

        Public Property AgencyId As Int32
            Get
                Return m_AgencyId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

#End Region

#Region " ClaimControlId "

        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Int32

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

#End Region

#Region " ClaimantNum "

        <DataField("claimant_num")> _
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Int32

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

#End Region

#Region " ClaimFeatureNum "

        <DataField("claimfeature_num")> _
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFeatureNum As Int32

        Public Property ClaimFeatureNum As Int32
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

#End Region

#Region " ClaimTransactionNum "

        <DataField("claimtransaction_num")> _
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Protected m_ClaimTransactionNum As Int32

        Public Property ClaimTransactionNum As Int32
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

#End Region

#Region " Name1Id "

        <DataField("name1_id")> _
        <DataMember(Name:="Name1Id", EmitDefaultValue:=False)> _
        Protected m_Name1Id As Int32

        Public Property Name1Id As Int32
            Get
                Return m_Name1Id
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_Name1Id, value, "Name1Id", True)
            End Set
        End Property

#End Region

#Region " Name2Id "

        <DataField("name2_id")> _
        <DataMember(Name:="Name2Id", EmitDefaultValue:=False)> _
        Protected m_Name2Id As Int32

        Public Property Name2Id As Int32
            Get
                Return m_Name2Id
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_Name2Id, value, "Name2Id", True)
            End Set
        End Property

#End Region

#Region " AddressId "

        <DataField("address_id")> _
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Int32

        Public Property AddressId As Int32
            Get
                Return m_AddressId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

#End Region

#Region " PayTo "

        ''' <summary>
        ''' PayTo starts as String.Empty. On serializing, a value that is empty or only whitespace
        ''' is set to Nothing, and after the write it comes back as String.Empty. A PayTo of three
        ''' spaces therefore becomes an empty string once the object has been serialized.
        ''' </summary>
        <DataField("pay_to")> _
        <DataMember(Name:="PayTo", EmitDefaultValue:=False)> _
        Protected m_PayTo As String = String.Empty

        Public Property PayTo As String
            Get
                Return m_PayTo
            End Get
            Set(value As String)
                Me.SetFieldValue(m_PayTo, value, "PayTo", True)
            End Set
        End Property

#End Region

#Region " CheckDescription "

        <DataField("check_description")> _
        <DataMember(Name:="CheckDescription", EmitDefaultValue:=False)> _
        Protected m_CheckDescription As String = String.Empty

        Public Property CheckDescription As String
            Get
                Return m_CheckDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CheckDescription, value, "CheckDescription", True)
            End Set
        End Property

#End Region

#Region " Amount "

        ''' <summary>
        ''' Amount is a Decimal that no callback handles. A zero amount is left out of the
        ''' serialized output by EmitDefaultValue:=False and reads back as 0, while any nonzero
        ''' value, including a negative one, is written.
        ''' </summary>
        <DataField("amount")> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

#End Region

#Region " Remark "

        <DataField("remark")> _
        <DataMember(Name:="Remark", EmitDefaultValue:=False)> _
        Protected m_Remark As String = String.Empty

        Public Property Remark As String
            Get
                Return m_Remark
            End Get
            Set(value As String)
                Me.SetFieldValue(m_Remark, value, "Remark", True)
            End Set
        End Property

#End Region

#Region " DateAdded "

        <DataField("date_added")> _
        <DataMember(Name:="DateAdded", EmitDefaultValue:=False)> _
        Protected m_DateAdded As InsDateTime

        Public Property DateAdded As InsDateTime
            Get
                Return m_DateAdded
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_DateAdded, value, "DateAdded", True)
            End Set
        End Property

#End Region

#Region " BulkCheck "

        ''' <summary>
        ''' A False BulkCheck is omitted from the output and reads back as False, so this member
        ''' appears in serialized output only when it is True.
        ''' </summary>
        <DataField("bulk_check")> _
        <DataMember(Name:="BulkCheck", EmitDefaultValue:=False)> _
        Protected m_BulkCheck As Boolean

        Public Property BulkCheck As Boolean
            Get
                Return m_BulkCheck
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_BulkCheck, value, "BulkCheck", True)
            End Set
        End Property

#End Region

#Region " CheckStatusId "

        <DataField("checkstatus_id")> _
        <DataMember(Name:="CheckStatusId", EmitDefaultValue:=False)> _
        Protected m_CheckStatusId As Int32

        Public Property CheckStatusId As Int32
            Get
                Return m_CheckStatusId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_CheckStatusId, value, "CheckStatusId", True)
            End Set
        End Property

#End Region

#Region " SuspenseAccountId "

        <DataField("suspenseaccount_id")> _
        <DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> _
        Protected m_SuspenseAccountId As Int32

        Public Property SuspenseAccountId As Int32
            Get
                Return m_SuspenseAccountId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_SuspenseAccountId, value, "SuspenseAccountId", True)
            End Set
        End Property

#End Region

#Region " TaxCode "

        ''' <summary>
        ''' TaxCode maps to column taxcode, the only column name in this class without an
        ''' underscore. Like PayTo, it is set to Nothing when blank during serialization and
        ''' restored to String.Empty afterwards.
        ''' </summary>
        <DataField("taxcode")> _
        <DataMember(Name:="TaxCode", EmitDefaultValue:=False)> _
        Protected m_TaxCode As String = String.Empty

        Public Property TaxCode As String
            Get
                Return m_TaxCode
            End Get
            Set(value As String)
                Me.SetFieldValue(m_TaxCode, value, "TaxCode", True)
            End Set
        End Property

#End Region

#Region " DisbursementCheckItemId "

        <DataField("disbursement_checkitem_id")> _
        <DataMember(Name:="DisbursementCheckItemId", EmitDefaultValue:=False)> _
        Protected m_DisbursementCheckItemId As Int32

        Public Property DisbursementCheckItemId As Int32
            Get
                Return m_DisbursementCheckItemId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_DisbursementCheckItemId, value, "DisbursementCheckItemId", True)
            End Set
        End Property

#End Region

#Region " LoanNumber "

        ''' <summary>
        ''' LoanNumber is a text field with an empty-string initializer. Of the serialization event
        ''' methods below, only OnDeserializedMethod handles it.
        ''' </summary>
        <DataField("loan_number")> _
        <DataMember(Name:="LoanNumber", EmitDefaultValue:=False)> _
        Protected m_LoanNumber As String = String.Empty

        Public Property LoanNumber As String
            Get
                Return m_LoanNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_LoanNumber, value, "LoanNumber", True)
            End Set
        End Property

#End Region

#Region " PrintRefundCheck "

        <DataField("print_refund_check")> _
        <DataMember(Name:="PrintRefundCheck", EmitDefaultValue:=False)> _
        Protected m_PrintRefundCheck As Boolean

        Public Property PrintRefundCheck As Boolean
            Get
                Return m_PrintRefundCheck
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(m_PrintRefundCheck, value, "PrintRefundCheck", True)
            End Set
        End Property

#End Region

#Region " BankAccountId "

        ''' <summary>
        ''' BankAccountId is the first of four fields, with PrintDate, CheckNumber and
        ''' BillingAccountId, whose DataField attribute passes True as a second argument. The other
        ''' fields in this class pass only the column name.
        ''' </summary>
        <DataField("bankaccount_id", True)> _
        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> _
        Protected m_BankAccountId As Int32

        Public Property BankAccountId As Int32
            Get
                Return m_BankAccountId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_BankAccountId, value, "BankAccountId", True)
            End Set
        End Property

#End Region

#Region " PrintDate "

        <DataField("print_date", True)> _
        <DataMember(Name:="PrintDate", EmitDefaultValue:=False)> _
        Protected m_PrintDate As InsDateTime

        Public Property PrintDate As InsDateTime
            Get
                Return m_PrintDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_PrintDate, value, "PrintDate", True)
            End Set
        End Property

#End Region

#Region " CheckNumber "

        ''' <summary>
        ''' CheckNumber is held as a String, so leading zeros or letters are kept exactly as given.
        ''' A blank value is dropped during serialization in the same way as PayTo.
        ''' </summary>
        <DataField("check_number", True)> _
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
        Protected m_CheckNumber As String = String.Empty

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

#End Region

#Region " BillingAccountId "

        <DataField("billingaccount_id", True)> _
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Int32

        Public Property BillingAccountId As Int32
            Get
                Return m_BillingAccountId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property

#End Region

#End Region

#Region " Events Methods "

        ''' <summary>
        ''' Runs just before the object is written. Each of the five strings listed that
        ''' IsNullOrWhiteSpace reports as blank is set to Nothing, and each date whose IsEmpty is
        ''' true is switched with SetToNothing, so EmitDefaultValue:=False can leave those members
        ''' out. This changes the live object, so OnSerializedMethod must run afterwards to put the
        ''' empty values back. LoanNumber is not touched here, so an empty loan number is still
        ''' written as an empty string.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_PayTo)) Then m_PayTo = Nothing
            If (String.IsNullOrWhiteSpace(m_CheckDescription)) Then m_CheckDescription = Nothing
            If (String.IsNullOrWhiteSpace(m_Remark)) Then m_Remark = Nothing
            If (String.IsNullOrWhiteSpace(m_TaxCode)) Then m_TaxCode = Nothing
            If (String.IsNullOrWhiteSpace(m_CheckNumber)) Then m_CheckNumber = Nothing
            If (m_ProcessDate.IsEmpty) Then m_ProcessDate.SetToNothing()
            If (m_DateAdded.IsEmpty) Then m_DateAdded.SetToNothing()
            If (m_PrintDate.IsEmpty) Then m_PrintDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the write and reverses OnSerializingMethod: any of the same five strings that
        ''' is Nothing becomes String.Empty, and dates that report IsNothing get SetToEmpty.
        ''' Non-blank values were never changed, so they need no restoring. A whitespace-only value
        ''' is not brought back; it stays as String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_PayTo Is Nothing) Then m_PayTo = String.Empty
            If (m_CheckDescription Is Nothing) Then m_CheckDescription = String.Empty
            If (m_Remark Is Nothing) Then m_Remark = String.Empty
            If (m_TaxCode Is Nothing) Then m_TaxCode = String.Empty
            If (m_CheckNumber Is Nothing) Then m_CheckNumber = String.Empty
            If (m_ProcessDate.IsNothing) Then m_ProcessDate.SetToEmpty()
            If (m_DateAdded.IsNothing) Then m_DateAdded.SetToEmpty()
            If (m_PrintDate.IsNothing) Then m_PrintDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after a read. Members that were omitted as blank when written arrive missing and
        ''' stay Nothing, because initializers do not run. Each string, now including LoanNumber, is
        ''' therefore set to String.Empty, and each date reporting IsNothing is set with SetToEmpty.
        ''' Without this step, code reading PayTo or the dates after a round trip would get Nothing
        ''' instead of the empty values a newly constructed CheckItem holds.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_PayTo Is Nothing) Then m_PayTo = String.Empty
            If (m_LoanNumber Is Nothing) Then m_LoanNumber = String.Empty
            If (m_CheckDescription Is Nothing) Then m_CheckDescription = String.Empty
            If (m_Remark Is Nothing) Then m_Remark = String.Empty
            If (m_TaxCode Is Nothing) Then m_TaxCode = String.Empty
            If (m_CheckNumber Is Nothing) Then m_CheckNumber = String.Empty
            If (m_ProcessDate.IsNothing) Then m_ProcessDate.SetToEmpty()
            If (m_DateAdded.IsNothing) Then m_DateAdded.SetToEmpty()
            If (m_PrintDate.IsNothing) Then m_PrintDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
