Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
 
Namespace Objects.Checks

    ''' <summary>
    ''' Record for one issued check, mapped to the Checks table with check_id as the listed key
    ''' column. The serialization hooks at the bottom rewrite blank members before and after every
    ''' serialize and deserialize. Any new string or InsDateTime field needs a matching line in each
    ''' of the three hooks.
    ''' </summary>
    <Serializable(),
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Checks", "check_id", {"check_id"})>
    <DataFieldMissing("reconcile_date")>    
    Public Class Checks
        Inherits InsTableObject

#Region "Member Variables"

        'primary keys

        <DataField("check_id"), DataMember(Name:="CheckId", EmitDefaultValue:=False)>
        Protected m_CheckId As Integer

        ' fields
        <DataField("bankaccount_id"), DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
        Protected m_BankAccountId As Integer

        ''' <summary>
        ''' Strings start as String.Empty rather than Nothing, so callers can use them without a
        ''' null check. OnDeserializedMethod restores that state when a payload leaves them out.
        ''' </summary>
        <DataField("check_number"), DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
        Protected m_CheckNumber As String = String.Empty

        ''' <summary>
        ''' CheckDate is one of nine InsDateTime fields, and every one of them is handled in all
        ''' three hooks. The hook before writing tests IsEmpty and calls SetToNothing. The two hooks
        ''' after writing and after reading test IsNothing and call SetToEmpty. A tenth InsDateTime
        ''' field would need a line in each hook.
        ''' </summary>
        <DataField("check_date"), DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
        Protected m_CheckDate As InsDateTime

        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero amount, a zero id or a False flag is left out of
        ''' the payload. Deserializing gives back the same zero or False, so numeric and Boolean
        ''' fields need no fixup in the hooks.
        ''' </summary>
        <DataField("total_amount"), DataMember(Name:="TotalAmount", EmitDefaultValue:=False)>
        Protected m_TotalAmount As Decimal

        ''' <summary>
        ''' SpelledAmount is stored apart from TotalAmount, and nothing in this class derives one
        ''' from the other. A caller that changes TotalAmount must also set SpelledAmount if the two
        ''' are meant to agree.
        ''' </summary>
        <DataField("spelled_amount"), DataMember(Name:="SpelledAmount", EmitDefaultValue:=False)>
        Protected m_SpelledAmount As String = String.Empty

        ''' <summary>
        ''' PayTo follows the common string pattern: String.Empty on a new instance, Nothing while
        ''' it is being written if blank, and String.Empty again afterwards. For example, a PayTo of
        ''' "Acme" is written and read back unchanged, while a PayTo of String.Empty is simply left
        ''' out of the payload.
        ''' </summary>
        <DataField("pay_to"), DataMember(Name:="PayTo", EmitDefaultValue:=False)>
        Protected m_PayTo As String = String.Empty

        ''' <summary>
        ''' PrintDate has no special handling beyond the InsDateTime pairs in the hooks, so an empty
        ''' PrintDate is left out of the payload and comes back empty on the reading side.
        ''' </summary>
        <DataField("print_date"), DataMember(Name:="PrintDate", EmitDefaultValue:=False)>
        Protected m_PrintDate As InsDateTime

        ''' <summary>
        ''' ClearDate is the first DataField here that carries a second argument of True. The same
        ''' argument appears on every mapped field from ClaimNumber down to StateId, but not on
        ''' EscheatDate or UnclaimedDate. Copy the form of a neighbouring field when adding one.
        ''' </summary>
        <DataField("clear_date", True), DataMember(Name:="ClearDate", EmitDefaultValue:=False)>
        Protected m_ClearDate As InsDateTime

        ''' <summary>
        ''' A False BulkCheck is not written and reads back as False. A True value is written, so
        ''' only True ever shows up in the payload.
        ''' </summary>
        <DataField("bulk_check"), DataMember(Name:="BulkCheck", EmitDefaultValue:=False)>
        Protected m_BulkCheck As Boolean

        ''' <summary>
        ''' ManualCheck and BulkCheck are independent flags. Nothing in this class stops both from
        ''' being True at the same time.
        ''' </summary>
        <DataField("manual_check"), DataMember(Name:="ManualCheck", EmitDefaultValue:=False)>
        Protected m_ManualCheck As Boolean

        ''' <summary>
        ''' A CheckStatusId of 0 is not written and deserializes as 0. A reader therefore cannot
        ''' tell an explicit 0 from a missing member.
        ''' </summary>
        <DataField("checkstatus_id"), DataMember(Name:="CheckStatusId", EmitDefaultValue:=False)>
        Protected m_CheckStatusId As Integer

        ''' <summary>
        ''' ProcessedDate takes part in the same three hook lists as the other InsDateTime fields
        ''' and needs no extra handling here.
        ''' </summary>
        <DataField("processed_date"), DataMember(Name:="ProcessedDate", EmitDefaultValue:=False)>
        Protected m_ProcessedDate As InsDateTime

        ''' <summary>
        ''' CheckVoidTypeId behaves like CheckStatusId: 0 is omitted from the payload and reads back
        ''' as 0.
        ''' </summary>
        <DataField("checkvoidtype_id"), DataMember(Name:="CheckVoidTypeId", EmitDefaultValue:=False)>
        Protected m_CheckVoidTypeId As Integer

        ''' <summary>
        ''' ExportDate and VoidExportDate are separate fields, each with its own line in every hook.
        ''' </summary>
        <DataField("export_date"), DataMember(Name:="ExportDate", EmitDefaultValue:=False)>
        Protected m_ExportDate As InsDateTime

        ''' <summary>
        ''' ClearedBankDate is a separate field from ClearDate. Setting one does not change the
        ''' other anywhere in this class.
        ''' </summary>
        <DataField("clearedbank_date"), DataMember(Name:="ClearedBankDate", EmitDefaultValue:=False)>
        Protected m_ClearedBankDate As InsDateTime

        ''' <summary>
        ''' VoidDate is not linked to CheckVoidTypeId by any code here. Keeping the two consistent
        ''' is up to the caller.
        ''' </summary>
        <DataField("void_date"), DataMember(Name:="VoidDate", EmitDefaultValue:=False)>
        Protected m_VoidDate As InsDateTime

        ''' <summary>
        ''' PostedDate is an ordinary InsDateTime member and is handled like CheckDate in all three
        ''' hooks.
        ''' </summary>
        <DataField("posted_date"), DataMember(Name:="PostedDate", EmitDefaultValue:=False)>
        Protected m_PostedDate As InsDateTime

        ''' <summary>
        ''' ExportForPositivePay is a Boolean, so the hooks leave it alone. False is omitted and
        ''' restores as False.
        ''' </summary>
        <DataField("export_for_positive_pay"), DataMember(Name:="ExportForPositivePay", EmitDefaultValue:=False)>
        Protected m_ExportForPositivePay As Boolean

        ''' <summary>
        ''' VoidExportDate is the last InsDateTime in each hook list. New date fields can be added
        ''' after it, as long as all three lists stay in step.
        ''' </summary>
        <DataField("voidexport_date"), DataMember(Name:="VoidExportDate", EmitDefaultValue:=False)>
        Protected m_VoidExportDate As InsDateTime

        ''' <summary>
        ''' Guid.Empty is the type's default, so an unset CheckGUID is not emitted and reads back as
        ''' Guid.Empty.
        ''' </summary>
        <DataField("check_guid"), DataMember(Name:="CheckGUID", EmitDefaultValue:=False)>
        Protected m_CheckGUID As Guid

        ''' <summary>
        ''' EscheatDate and UnclaimedDate are plain Date rather than InsDateTime, and they use
        ''' 1/1/1800 as their unset value. Because 1/1/1800 is not Date.MinValue, an unset date is
        ''' still emitted. A payload without the member deserializes to Date.MinValue, which the
        ''' hooks turn back into 1/1/1800.
        ''' </summary>
        <DataField("escheat_date"), DataMember(Name:="EscheatDate", EmitDefaultValue:=False)>
        Protected m_EscheatDate As Date = #1/1/1800#

        ''' <summary>
        ''' UnclaimedDate follows the EscheatDate rule. Both later hooks compare only against
        ''' Date.MinValue, so a real date such as 3/15/2020 passes through both of them unchanged.
        ''' </summary>
        <DataField("unclaimed_date"), DataMember(Name:="UnclaimedDate", EmitDefaultValue:=False)>
        Protected m_UnclaimedDate As Date = #1/1/1800#

        ''' <summary>
        ''' ClaimNumber is one of the ten strings cleared together by IsNullOrWhiteSpace before
        ''' writing. DisplayAddress is the eleventh string and is handled separately at the end of
        ''' each hook.
        ''' </summary>
        <DataField("claim_number", True), DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String = String.Empty

        ''' <summary>
        ''' CheckTypeId is a plain Integer mapping. A value of 0 is omitted from the payload, and no
        ''' hook touches it.
        ''' </summary>
        <DataField("checktype_id", True), DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)>
        Protected m_CheckTypeId As Integer

        ''' <summary>
        ''' CompanyStateLobId, SuspenseAccountId and the other Integer ids below need no hook lines,
        ''' because an Integer cannot be Nothing.
        ''' </summary>
        <DataField("companystatelob_id", True), DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        <DataField("suspenseaccount_id", True), DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)>
        Protected m_SuspenseAccountId As Integer

        ''' <summary>
        ''' InsuredFirstName and InsuredLastName are stored and cleared separately. A blank first
        ''' name with a filled last name sends only the last name.
        ''' </summary>
        <DataField("insured_first_name", True), DataMember(Name:="InsuredFirstName", EmitDefaultValue:=False)>
        Protected m_InsuredFirstName As String = String.Empty

        <DataField("insured_last_name", True), DataMember(Name:="InsuredLastName", EmitDefaultValue:=False)>
        Protected m_InsuredLastName As String = String.Empty

        ''' <summary>
        ''' Code is a string field like the others. It is set to Nothing before writing when blank
        ''' and put back to String.Empty afterwards.
        ''' </summary>
        <DataField("code", True), DataMember(Name:="Code", EmitDefaultValue:=False)>
        Protected m_Code As String = String.Empty

        ''' <summary>
        ''' Policy is text, while PolicyId and PolicyImageNum below are Integers. Only Policy
        ''' appears in the hooks.
        ''' </summary>
        <DataField("policy", True), DataMember(Name:="Policy", EmitDefaultValue:=False)>
        Protected m_Policy As String = String.Empty

        <DataField("policy_id", True), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("policyimage_num", True), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer


        ''' <summary>
        ''' UserId has a DataMember but no DataField, so it travels in the serialized contract but
        ''' has no column mapping here.
        ''' </summary>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

        ''' <summary>
        ''' TaxCode and TaxCodeName are cleared independently. A payload can therefore carry a name
        ''' without a code, or a code without a name.
        ''' </summary>
        <DataField("taxcode", True), DataMember(Name:="TaxCode", EmitDefaultValue:=False)>
        Protected m_TaxCode As String = String.Empty

        <DataField("taxcode_name", True), DataMember(Name:="TaxCodeName", EmitDefaultValue:=False)>
        Protected m_TaxCodeName As String = String.Empty

        ''' <summary>
        ''' BillingAccountId of 0 is omitted like every other zero id in this class.
        ''' </summary>
        <DataField("billingaccount_id", True), DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Protected m_BillingAccountId As Integer

        ''' <summary>
        ''' There is no initializer, so a new instance holds Nothing here, unlike the other strings.
        ''' It reads String.Empty only after the first serialization or deserialization pass.
        ''' </summary>
        <DataField("display_address", True), DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
        Protected m_DisplayAddress As String

        ''' <summary>
        ''' StateId is an Integer with no hook line. Its setter uses SetFieldValue2, which is noted
        ''' at EscheatDate.
        ''' </summary>
        <DataField("state_id", True), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

#End Region

#Region "Public Properties"

        ' primary keys
        Public Property CheckId As Integer
            Get
                ' CheckId is the key column listed in the class's DataTable attribute, and the
                ' getter returns the stored value as it is.
                Return m_CheckId
            End Get
            Set(Value As Integer)
                ' Each setter reports its change under the property name, here "CheckId", not the
                ' column name "check_id". Each one also passes True as the last argument, and a
                ' new property should do the same.
                SetFieldValue(m_CheckId, Value, "CheckId", True)
            End Set
        End Property

        Public Property BankAccountId As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(Value As Integer)
                ' BankAccountId, like every other Integer setter here, passes the value through
                ' without checking its range. Negative or zero ids are accepted.
                SetFieldValue(m_BankAccountId, Value, "BankAccountId", True)
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(Value As String)
                ' The setter does not turn Nothing into String.Empty itself. Within this class,
                ' that only happens in the two hooks that run after a serialization pass.
                SetFieldValue(m_CheckNumber, Value, "CheckNumber", True)
            End Set
        End Property

        Public Property CheckDate As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(Value As InsDateTime)
                ' CheckDate is handed to SetFieldValue as given. Whether it is empty is only
                ' checked by the hooks.
                SetFieldValue(m_CheckDate, Value, "CheckDate", True)
            End Set
        End Property

        Public Property TotalAmount As Decimal
            Get
                Return m_TotalAmount

            End Get
            Set(Value As Decimal)
                ' TotalAmount is not rounded or validated here, and a negative amount is passed
                ' through as it is.
                SetFieldValue(m_TotalAmount, Value, "TotalAmount", True)
            End Set
        End Property

        Public Property SpelledAmount As String
            Get
                Return m_SpelledAmount
            End Get
            Set(Value As String)
                SetFieldValue(m_SpelledAmount, Value, "SpelledAmount", True)
            End Set
        End Property

        Public Property PayTo As String
            Get
                Return m_PayTo
            End Get
            Set(Value As String)
                ' PayTo is reported as "PayTo", matching the DataMember name but not the column
                ' "pay_to".
                SetFieldValue(m_PayTo, Value, "PayTo", True)
            End Set
        End Property

        Public Property PrintDate As InsDateTime
            Get
                Return m_PrintDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_PrintDate, Value, "PrintDate", True)
            End Set
        End Property

        Public Property ClearDate As InsDateTime
            Get
                Return m_ClearDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_ClearDate, Value, "ClearDate", True)
            End Set
        End Property

        Public Property BulkCheck As Boolean
            Get
                Return m_BulkCheck
            End Get
            Set(Value As Boolean)
                ' The Boolean setters go through the same SetFieldValue call as the strings and
                ' Integers.
                SetFieldValue(m_BulkCheck, Value, "BulkCheck", True)
            End Set
        End Property

        Public Property ManualCheck As Boolean
            Get
                Return m_ManualCheck
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_ManualCheck, Value, "ManualCheck", True)
            End Set
        End Property

        Public Property CheckStatusId As Integer
            Get
                Return m_CheckStatusId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_CheckStatusId, Value, "CheckStatusId", True)
            End Set
        End Property

        Public Property ProcessedDate As InsDateTime
            Get
                Return m_ProcessedDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_ProcessedDate, Value, "ProcessedDate", True)
            End Set
        End Property

        Public Property CheckVoidTypeId As Integer
            Get
                Return m_CheckVoidTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_CheckVoidTypeId, Value, "CheckVoidTypeId", True)
            End Set
        End Property

        Public Property ExportDate As InsDateTime
            Get
                Return m_ExportDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_ExportDate, Value, "ExportDate", True)
            End Set
        End Property

        Public Property ClearedBankDate As InsDateTime
            Get
                Return m_ClearedBankDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_ClearedBankDate, Value, "ClearedBankDate", True)
            End Set
        End Property

        Public Property VoidDate As InsDateTime
            Get
                Return m_VoidDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_VoidDate, Value, "VoidDate", True)
            End Set
        End Property

        Public Property PostedDate As InsDateTime
            Get
                Return m_PostedDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_PostedDate, Value, "PostedDate", True)
            End Set
        End Property

        Public Property ExportForPositivePay As Boolean
            Get
                Return m_ExportForPositivePay
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_ExportForPositivePay, Value, "ExportForPositivePay", True)
            End Set
        End Property

        Public Property VoidExportDate As InsDateTime
            Get
                Return m_VoidExportDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_VoidExportDate, Value, "VoidExportDate", True)
            End Set
        End Property

        Public Property CheckGUID As Guid
            Get
                Return m_CheckGUID
            End Get
            Set(Value As Guid)
                ' Assigning Guid.Empty is allowed. Because EmitDefaultValue is False, that value
                ' is then left out of the payload.
                SetFieldValue(m_CheckGUID, Value, "CheckGUID", True)
            End Set
        End Property

        Public Property EscheatDate As Date
            Get
                Return m_EscheatDate

            End Get
            Set(Value As Date)
                ' EscheatDate, UnclaimedDate, DisplayAddress and StateId go through
                ' SetFieldValue2, while every other property uses SetFieldValue. Keep the same
                ' setter when moving or copying these.
                SetFieldValue2(m_EscheatDate, Value, "EscheatDate", True)
            End Set
        End Property

        Public Property UnclaimedDate As Date
            Get
                ' The getter can return 1/1/1800, the unset value. Callers that test for "no date"
                ' should compare against that value, not Date.MinValue.
                Return m_UnclaimedDate

            End Get
            Set(Value As Date)
                ' This setter passes the value through without mapping Date.MinValue. A caller
                ' that assigns Date.MinValue keeps it until a serialization hook changes it to
                ' 1/1/1800.
                SetFieldValue2(m_UnclaimedDate, Value, "UnclaimedDate", True)
            End Set
        End Property

        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(Value As String)
                SetFieldValue(m_ClaimNumber, Value, "ClaimNumber", True)
            End Set
        End Property

        Public Property CheckTypeId As Integer
            Get
                Return m_CheckTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_CheckTypeId, Value, "CheckTypeId", True)
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_CompanyStateLobId, Value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property SuspenseAccountId As Integer
            Get
                Return m_SuspenseAccountId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_SuspenseAccountId, Value, "SuspenseAccountId", True)
            End Set
        End Property

        Public Property InsuredFirstName As String
            Get
                Return m_InsuredFirstName
            End Get
            Set(Value As String)
                SetFieldValue(m_InsuredFirstName, Value, "InsuredFirstName", True)
            End Set
        End Property

        Public Property InsuredLastName As String
            Get
                Return m_InsuredLastName
            End Get
            Set(Value As String)
                SetFieldValue(m_InsuredLastName, Value, "InsuredLastName", True)
            End Set
        End Property

        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(Value As String)
                SetFieldValue(m_Code, Value, "Code", True)
            End Set
        End Property

        Public Property Policy As String
            Get
                Return m_Policy
            End Get
            Set(Value As String)
                SetFieldValue(m_Policy, Value, "Policy", True)
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(Value As Integer)
                SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
            End Set
        End Property


        Public Property UserId As Integer
            Get
                Return m_UserId
            End Get
            Set(Value As Integer)
                ' UserId goes through the same SetFieldValue call as the mapped fields, even
                ' though it has no DataField attribute.
                SetFieldValue(m_UserId, Value, "UserId", True)
            End Set
        End Property

        Public Property TaxCode As String
            Get
                Return m_TaxCode
            End Get
            Set(Value As String)
                SetFieldValue(m_TaxCode, Value, "TaxCode", True)
            End Set
        End Property

        Public Property TaxCodeName As String
            Get
                Return m_TaxCodeName
            End Get
            Set(Value As String)
                SetFieldValue(m_TaxCodeName, Value, "TaxCodeName", True)
            End Set
        End Property

        Public Property BillingAccountId As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingAccountId, Value, "BillingAccountId", True)
            End Set
        End Property

        Public Property DisplayAddress As String
            Get
                ' Unlike the other string getters, this one can return Nothing on a new instance
                ' that has not yet been through a serialization pass. Use String.IsNullOrEmpty to
                ' cover both states.
                Return m_DisplayAddress

            End Get
            Set(Value As String)
                ' DisplayAddress is the only string property that uses SetFieldValue2.
                SetFieldValue2(m_DisplayAddress, Value, "DisplayAddress", True)
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId

            End Get
            Set(Value As Integer)
                ' StateId is the only Integer property that uses SetFieldValue2. The other Integer
                ' properties use SetFieldValue.
                SetFieldValue2(m_StateId, Value, "StateId", True)
            End Set
        End Property

#End Region

#Region "Serialization Support"

        ''' <summary>
        ''' Runs before the object is written. Blank strings and empty InsDateTime values are set to
        ''' Nothing so that EmitDefaultValue:=False drops them from the payload. This changes the
        ''' live instance, and OnSerializedMethod undoes it afterwards.
        ''' </summary>
        <OnSerializing()>  _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only counts as blank. A value such as "  " is sent as absent, and after
            ' OnSerializedMethod the instance itself holds String.Empty instead of "  ".
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
            ' Each of these lines touches one field only, so their order within the block does not
            ' matter. What matters is that the same fields appear in all three hooks.
            If String.IsNullOrWhiteSpace(m_SpelledAmount) Then m_SpelledAmount = Nothing
            If String.IsNullOrWhiteSpace(m_PayTo) Then m_PayTo = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredFirstName) Then m_InsuredFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredLastName) Then m_InsuredLastName = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_Policy) Then m_Policy = Nothing
            If String.IsNullOrWhiteSpace(m_TaxCode) Then m_TaxCode = Nothing
            If String.IsNullOrWhiteSpace(m_TaxCodeName) Then m_TaxCodeName = Nothing
            ' Each IsEmpty/SetToNothing pair here is reversed by an IsNothing/SetToEmpty pair in
            ' both later hooks. Keep the three lists in step.
            If (m_CheckDate.IsEmpty()) Then m_CheckDate.SetToNothing()
            ' An empty InsDateTime is set to Nothing here so that EmitDefaultValue:=False can drop
            ' it. The later hooks turn it back with SetToEmpty.
            If (m_PrintDate.IsEmpty()) Then m_PrintDate.SetToNothing()
            If (m_ClearDate.IsEmpty()) Then m_ClearDate.SetToNothing()
            If (m_ProcessedDate.IsEmpty()) Then m_ProcessedDate.SetToNothing()
            If (m_ExportDate.IsEmpty()) Then m_ExportDate.SetToNothing()
            If (m_ClearedBankDate.IsEmpty()) Then m_ClearedBankDate.SetToNothing()
            If (m_VoidDate.IsEmpty()) Then m_VoidDate.SetToNothing()
            If (m_PostedDate.IsEmpty()) Then m_PostedDate.SetToNothing()
            If (m_VoidExportDate.IsEmpty()) Then m_VoidExportDate.SetToNothing()
            ' DisplayAddress is checked after the dates rather than with the other strings, and
            ' the two later hooks keep the same position. Its blank value becomes Nothing so it is
            ' not written.
            If String.IsNullOrWhiteSpace(m_DisplayAddress) Then m_DisplayAddress = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and restores the defaults that OnSerializingMethod removed, so the
        ''' caller's object returns to its usual shape. It also fills Nothing fields that
        ''' OnSerializingMethod never touched, such as a DisplayAddress that was never assigned.
        ''' </summary>
        <OnSerialized()>  _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' A CheckNumber of "1001" was not changed before writing and is not Nothing here, so
            ' it is kept. Only values set to Nothing by the earlier hook, or never assigned, are
            ' replaced.
            If (m_CheckNumber Is Nothing) Then m_CheckNumber = String.Empty
            If (m_SpelledAmount Is Nothing) Then m_SpelledAmount = String.Empty
            If (m_PayTo Is Nothing) Then m_PayTo = String.Empty
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
            If (m_InsuredFirstName Is Nothing) Then m_InsuredFirstName = String.Empty
            If (m_InsuredLastName Is Nothing) Then m_InsuredLastName = String.Empty
            If (m_Code Is Nothing) Then m_Code = String.Empty
            If (m_Policy Is Nothing) Then m_Policy = String.Empty
            If (m_TaxCode Is Nothing) Then m_TaxCode = String.Empty
            If (m_TaxCodeName Is Nothing) Then m_TaxCodeName = String.Empty
            If (m_CheckDate.IsNothing()) Then m_CheckDate.SetToEmpty()
            If (m_PrintDate.IsNothing()) Then m_PrintDate.SetToEmpty()
            If (m_ClearDate.IsNothing()) Then m_ClearDate.SetToEmpty()
            If (m_ProcessedDate.IsNothing()) Then m_ProcessedDate.SetToEmpty()
            If (m_ExportDate.IsNothing()) Then m_ExportDate.SetToEmpty()
            If (m_ClearedBankDate.IsNothing()) Then m_ClearedBankDate.SetToEmpty()
            If (m_VoidDate.IsNothing()) Then m_VoidDate.SetToEmpty()
            If (m_PostedDate.IsNothing()) Then m_PostedDate.SetToEmpty()
            If (m_VoidExportDate.IsNothing()) Then m_VoidExportDate.SetToEmpty()
            ' OnSerializingMethod never changes these dates, so this only affects a value that was
            ' already Date.MinValue and maps it to the 1/1/1800 unset value.
            If (m_EscheatDate = Date.MinValue) Then m_EscheatDate = #1/1/1800#
            If (m_UnclaimedDate = Date.MinValue) Then m_UnclaimedDate = #1/1/1800#
            ' DisplayAddress ends up String.Empty here, even if it was never assigned, so after
            ' the first serialization a caller sees the same shape as the other strings.
            If (m_DisplayAddress Is Nothing) Then m_DisplayAddress = String.Empty
        End Sub

        ''' <summary>
        ''' DataContractSerializer builds the object without running field initializers. Members
        ''' absent from the payload therefore keep their type defaults, such as Nothing or
        ''' Date.MinValue. This restores the same defaults that the declarations give a new
        ''' instance.
        ''' </summary>
        <OnDeserialized()>  _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)          
            ' This hook only tests Is Nothing, not whitespace. A payload that carries CheckNumber
            ' as "  " keeps "  " after reading, unlike a local value that was blanked before
            ' writing.
            If (m_CheckNumber Is Nothing) Then m_CheckNumber = String.Empty
            If (m_SpelledAmount Is Nothing) Then m_SpelledAmount = String.Empty
            If (m_PayTo Is Nothing) Then m_PayTo = String.Empty
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
            If (m_InsuredFirstName Is Nothing) Then m_InsuredFirstName = String.Empty
            If (m_InsuredLastName Is Nothing) Then m_InsuredLastName = String.Empty
            If (m_Code Is Nothing) Then m_Code = String.Empty
            If (m_Policy Is Nothing) Then m_Policy = String.Empty
            If (m_TaxCode Is Nothing) Then m_TaxCode = String.Empty
            If (m_TaxCodeName Is Nothing) Then m_TaxCodeName = String.Empty
            ' An InsDateTime member absent from the payload is restored with SetToEmpty. After
            ' reading, the date fields are then in the same empty state as on an instance that was
            ' never serialized.
            If (m_CheckDate.IsNothing()) Then m_CheckDate.SetToEmpty()
            If (m_PrintDate.IsNothing()) Then m_PrintDate.SetToEmpty()
            If (m_ClearDate.IsNothing()) Then m_ClearDate.SetToEmpty()
            If (m_ProcessedDate.IsNothing()) Then m_ProcessedDate.SetToEmpty()
            If (m_ExportDate.IsNothing()) Then m_ExportDate.SetToEmpty()
            If (m_ClearedBankDate.IsNothing()) Then m_ClearedBankDate.SetToEmpty()
            If (m_VoidDate.IsNothing()) Then m_VoidDate.SetToEmpty()
            If (m_PostedDate.IsNothing()) Then m_PostedDate.SetToEmpty()
            If (m_VoidExportDate.IsNothing()) Then m_VoidExportDate.SetToEmpty()
            ' A payload that omitted the date and one that sent Date.MinValue both end up as
            ' 1/1/1800.
            If (m_EscheatDate = Date.MinValue) Then m_EscheatDate = #1/1/1800#
            If (m_UnclaimedDate = Date.MinValue) Then m_UnclaimedDate = #1/1/1800#
            ' A payload without DisplayAddress reads back as String.Empty. After deserialization
            ' it therefore matches the other strings, not the Nothing of a new instance.
            If (m_DisplayAddress Is Nothing) Then m_DisplayAddress = String.Empty
        End Sub

#End Region

    End Class

End Namespace
