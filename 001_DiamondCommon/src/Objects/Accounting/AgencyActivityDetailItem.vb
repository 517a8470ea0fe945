' Holds one agency accounting activity record as a flat data object. It carries ids for company,
' state, Lob, agency, policy, check and billing, plus descriptive strings, dates and Decimal
' amounts, each in a private or protected field. Each field is tagged with a DataField data name
' and a data contract member name. Every public property returns its field directly and writes
' through SetFieldValue, inherited from InsObject, passing the field by reference and the
' property's own name. Three serialization callbacks work as a pair around the wire format: before
' writing, blank strings and empty dates are turned into their nothing form so they drop out of
' the output, and after writing or reading they are turned back into empty values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting

    ''' <summary>
    ''' The wire identity comes from the Name and Namespace given here, not from the class name, so
    ''' renaming the class keeps serialized data readable. Changing either attribute value does not.
    ''' KnownType lists Name and Address as types the serializer must recognize with this contract.
    ''' Serializable also opts the type into formatters that honor that attribute.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="AccountingAgencyActivityDetailItem")>
    <KnownType(GetType(Diamond.Common.Objects.Name))>
    <KnownType(GetType(Diamond.Common.Objects.Address))>
    <Serializable()> _
    Public Class AgencyActivityDetailItem
        Inherits InsObject

#Region " Constructors "

        ''' <summary>
        ''' The constructor sets nothing, so every field starts at its type default: 0, False,
        ''' Nothing or DateTime.MinValue. A new instance therefore holds Nothing, not String.Empty,
        ''' in its string fields until they are set or until a serialization callback runs.
        ''' DataContractSerializer does not call constructors when reading, so defaults for a read
        ''' instance come from OnDeserializedMethod instead of from here.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Each field pairs a DataField attribute with a DataMember name used on the wire. The
        ''' DataField attribute carries a data name such as company_id, and that spelling often
        ''' differs from the DataMember name, such as CompanyId. EmitDefaultValue False leaves the
        ''' member out of the serialized output whenever the field holds its type default, such as
        ''' Nothing, 0 or False.
        ''' </summary>
        <DataField("CompanyName", True)>
        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
        Private m_CompanyName As String
        ''' <summary>
        ''' CompanyId, StateId and LobId are stored apart from CompanyStateLobId further down.
        ''' Nothing in this class derives one from the others or checks that they agree.
        ''' </summary>
        <DataField("company_id", True)>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Int32
        <DataField("state_id", True)>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Int32
        <DataField("lob_id", True)>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Private m_LobId As Int32
        ''' <summary>
        ''' StateName and LobName are text kept beside the matching ids and are not looked up from
        ''' them. Like every string field, they are normalized by the three serialization callbacks
        ''' at the end of the class.
        ''' </summary>
        <DataField("statename", True)>
        <DataMember(Name:="StateName", EmitDefaultValue:=False)> _
        Private m_StateName As String
        <DataField("lobname", True)>
        <DataMember(Name:="LobName", EmitDefaultValue:=False)> _
        Private m_LobName As String
        ''' <summary>
        ''' AgencyActivityId is the only member with EmitDefaultValue True. It is written to the
        ''' output even when it is 0, while any other member at its default is omitted.
        ''' </summary>
        <DataField("agencyactivity_id", True)>
        <DataMember(Name:="AgencyActivityId", EmitDefaultValue:=True)> _
        Private m_AgencyActivityId As Int32
        <DataField("agency_of_record_id", True)>
        <DataMember(Name:="AgencyOfRecordId", EmitDefaultValue:=False)> _
        Private m_AgencyOfRecordId As Int32
        <DataField("agency_id", True)>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Int32
        ''' <summary>
        ''' m_AgencyProducerId is Protected, and its DataField attribute has no second True
        ''' argument. The same holds for the four premium fields, ClientId, BillingAccountId and
        ''' HideFromDisplayFlag, and all of these except HideFromDisplayFlag are also Protected. A
        ''' derived class can assign a Protected field directly, which bypasses SetFieldValue.
        ''' </summary>
        <DataField("agencyproducer_id")>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Protected m_AgencyProducerId As Int32
        <DataField("companystatelob_id", True)>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Int32
        ''' <summary>
        ''' The numeric AgencyActivityTypeId and the text AgencyActivityType are separate fields.
        ''' Setting one does not update the other.
        ''' </summary>
        <DataField("agencyactivitytype_id", True)>
        <DataMember(Name:="AgencyActivityTypeId", EmitDefaultValue:=False)> _
        Private m_AgencyActivityTypeId As Int32
        <DataField("AgencyActivityType", True)>
        <DataMember(Name:="AgencyActivityType", EmitDefaultValue:=False)> _
        Private m_AgencyActivityType As String
        ''' <summary>
        ''' TransactionType is a free string held apart from TransTypeId and TransTypeDescription
        ''' further down. No code here ties them together.
        ''' </summary>
        <DataField("TransactionType", True)>
        <DataMember(Name:="TransactionType", EmitDefaultValue:=False)> _
        Private m_TransactionType As String
        <DataField("transreason_id", True)>
        <DataMember(Name:="TransReasonId", EmitDefaultValue:=False)> _
        Private m_TransReasonId As Int32
        <DataField("policy_id", True)>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Int32
        ''' <summary>
        ''' PolicyNumber is text while PolicyId is numeric. A blank or whitespace-only number is
        ''' omitted when written and comes back as String.Empty.
        ''' </summary>
        <DataField("policy_number", True)>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Private m_PolicyNumber As String
        <DataField("policystatuscode_id", True)>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> _
        Private m_PolicyStatusCodeId As Int32
        <DataField("policyimage_num", True)>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Int32
        <DataField("InsuredName", True)>
        <DataMember(Name:="InsuredName", EmitDefaultValue:=False)> _
        Private m_InsuredName As String
        ''' <summary>
        ''' EffectiveDate and ExpirationDate are plain DateTime, unlike the InsDateTime dates below,
        ''' and the callbacks never touch them. At DateTime.MinValue, the field default, the member
        ''' is omitted on output and reads back as MinValue.
        ''' </summary>
        <DataField("eff_date", True)>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Private m_EffectiveDate As DateTime
        <DataField("exp_date", True)>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Private m_ExpirationDate As DateTime
        <DataField("reference", True)>
        <DataMember(Name:="Reference", EmitDefaultValue:=False)> _
        Private m_Reference As String
        ''' <summary>
        ''' AAType is kept alongside AgencyActivityType and TransactionType as its own string. All
        ''' three are normalized on serialization in the same way.
        ''' </summary>
        <DataField("AAType", True)>
        <DataMember(Name:="AAType", EmitDefaultValue:=False)> _
        Private m_AAType As String
        <DataField("billmethod_id", True)>
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Private m_BillMethodId As Int32
        <DataField("bill_method", True)>
        <DataMember(Name:="BillMethod", EmitDefaultValue:=False)> _
        Private m_BillMethod As String
        ''' <summary>
        ''' AccountingDate is one of three InsDateTime fields, with CheckDate and ClearDate, that
        ''' the callbacks switch between empty and nothing states. The other four InsDateTime fields
        ''' are serialized as they stand.
        ''' </summary>
        <DataField("accounting_date", True)>
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> _
        Private m_AccountingDate As InsDateTime
        ''' <summary>
        ''' Amount through Balance are independent Decimal values. No property here computes
        ''' commission, net due, amount due or balance from the others. A value of exactly 0 is
        ''' omitted on the wire and reads back as 0.
        ''' </summary>
        <DataField("amount", True)>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Private m_Amount As Decimal
        <DataField("rate", True)>
        <DataMember(Name:="Rate", EmitDefaultValue:=False)> _
        Private m_Rate As Decimal
        <DataField("commission", True)>
        <DataMember(Name:="Commission", EmitDefaultValue:=False)> _
        Private m_Commission As Decimal
        <DataField("net_due", True)>
        <DataMember(Name:="NetDue", EmitDefaultValue:=False)> _
        Private m_NetDue As Decimal
        <DataField("amount_due", True)>
        <DataMember(Name:="AmountDue", EmitDefaultValue:=False)> _
        Private m_AmountDue As Decimal
        <DataField("amount_paid", True)>
        <DataMember(Name:="AmountPaid", EmitDefaultValue:=False)> _
        Private m_AmountPaid As Decimal
        <DataField("balance", True)>
        <DataMember(Name:="Balance", EmitDefaultValue:=False)> _
        Private m_Balance As Decimal
        ''' <summary>
        ''' UsersId and CheckItemId are plain ids. When 0, they are left out of the output and
        ''' arrive as 0 on reading, so a missing id and an id of 0 cannot be told apart.
        ''' </summary>
        <DataField("users_id", True)>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Int32
        <DataField("checkitem_id", True)>
        <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> _
        Private m_CheckItemId As Int32
        ''' <summary>
        ''' AddedDate and PCAddedDate are DateTime like EffectiveDate and get no callback handling.
        ''' </summary>
        <DataField("added_date", True)>
        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)> _
        Private m_AddedDate As DateTime
        <DataField("pcadded_date", True)>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
        Private m_PCAddedDate As DateTime
        <DataField("billingcashinsource_id", True)>
        <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> _
        Private m_BillingCashInSourceId As Int32
        <DataField("check_date", True)>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
        Private m_CheckDate As InsDateTime
        ''' <summary>
        ''' Cleared and Generated are Boolean, so False is their default and is omitted on output. A
        ''' missing member reads back as False.
        ''' </summary>
        <DataField("cleared", True)>
        <DataMember(Name:="Cleared", EmitDefaultValue:=False)> _
        Private m_Cleared As Boolean
        <DataField("clear_date", True)>
        <DataMember(Name:="ClearDate", EmitDefaultValue:=False)> _
        Private m_ClearDate As InsDateTime
        <DataField("generated", True)>
        <DataMember(Name:="Generated", EmitDefaultValue:=False)> _
        Private m_Generated As Boolean
        <DataField("adjust_agencyactivity_id", True)>
        <DataMember(Name:="AdjustAgencyActivityId", EmitDefaultValue:=False)> _
        Private m_AdjustAgencyActivityId As Int32
        ''' <summary>
        ''' PolicyExpirationDate and PolicyEffectiveDate are InsDateTime but, unlike AccountingDate,
        ''' are not listed in any callback. An empty value is therefore written in whatever form
        ''' InsDateTime serializes it.
        ''' </summary>
        <DataField("policy_exp_date", True)>
        <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)> _
        Private m_PolicyExpirationDate As InsDateTime
        <DataField("policy_eff_date", True)>
        <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)> _
        Private m_PolicyEffectiveDate As InsDateTime
        <DataField("transtype_id", True)>
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> _
        Private m_TransTypeId As Int32
        <DataField("transtype_dscr", True)>
        <DataMember(Name:="TransTypeDescription", EmitDefaultValue:=False)> _
        Private m_TransTypeDescription As String
        <DataField("description", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Private m_Description As String
        ''' <summary>
        ''' TransactionEffectiveDate and TransactionDate are likewise InsDateTime values the
        ''' callbacks leave alone.
        ''' </summary>
        <DataField("teff_date", True)>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> _
        Private m_TransactionEffectiveDate As InsDateTime
        <DataField("trans_date", True)>
        <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> _
        Private m_TransactionDate As InsDateTime
        ''' <summary>
        ''' The four premium amounts are Protected Decimals and are not summed into Amount or any
        ''' other field here.
        ''' </summary>
        <DataField("assessment_premium_commissionable")>
        <DataMember(Name:="AssessmentPremiumCommissionable", EmitDefaultValue:=False)> _
        Protected m_AssessmentPremiumCommissionable As Decimal
        <DataField("premium_commissionable")>
        <DataMember(Name:="PremiumCommissionable", EmitDefaultValue:=False)> _
        Protected m_PremiumCommissionable As Decimal
        <DataField("premium_noncommissionable")>
        <DataMember(Name:="PremiumNonCommissionable", EmitDefaultValue:=False)> _
        Protected m_PremiumNonCommissionable As Decimal
        <DataField("premium_written_fee")>
        <DataMember(Name:="PremiumWrittenFee", EmitDefaultValue:=False)> _
        Protected m_PremiumWrittenFee As Decimal
        ''' <summary>
        ''' ClientId and BillingAccountId are Protected ids whose DataField attribute has no True
        ''' argument, matching m_AgencyProducerId.
        ''' </summary>
        <DataField("client_id")>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As Int32
        <DataField("billingaccount_id")>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Int32
        ''' <summary>
        ''' m_Name and m_Address carry only a DataMember attribute, with no DataField. m_Name is
        ''' Protected, so derived classes can reach it directly.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As Name
        ''' <summary>
        ''' m_Address is an auto-implemented public property rather than a field, so it is visible
        ''' to callers beside Address. The DataMember on it puts its value on the wire under the
        ''' name Address.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Public Property m_Address As Address
        <DataField("hide_from_display_flag")>
        <DataMember(Name:="HideFromDisplayFlag", EmitDefaultValue:=False)> _
        Private m_HideFromDisplayFlag As Boolean
        ''' <summary>
        ''' DisplayBalance and DisplayAmount are stored separately from Balance and Amount. Nothing
        ''' in this class copies or derives them.
        ''' </summary>
        <DataField("display_balance", True)>
        <DataMember(Name:="DisplayBalance", EmitDefaultValue:=False)> _
        Private m_DisplayBalance As Decimal
        <DataField("display_amount", True)>
        <DataMember(Name:="DisplayAmount", EmitDefaultValue:=False)> _
        Private m_DisplayAmount As Decimal

        ''' <summary>
        ''' Every property follows one pattern. The getter returns the backing field unchanged, and
        ''' the setter passes the field by reference, the new value, the property's name as a string
        ''' and True to SetFieldValue from InsObject. The name string is not checked by the
        ''' compiler, so renaming a property means editing its literal as well.
        ''' </summary>
        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal value As String)
                ' The literal is the property name, CompanyName, which here happens to match the
                ' DataField name. For most properties the two differ, such as StateId against
                ' state_id, and the literal follows the property.
                Me.SetFieldValue(Of String)(m_CompanyName, value, "CompanyName", True)
            End Set
        End Property

        Public Property CompanyId() As Int32
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property StateId() As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_StateId, value, "StateId", True)
            End Set
        End Property

        Public Property LobId() As Int32
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_LobId, value, "LobId", True)
            End Set
        End Property

        Public Property StateName() As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_StateName, value, "StateName", True)
            End Set
        End Property

        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_LobName, value, "LobName", True)
            End Set
        End Property

        Public Property AgencyActivityId() As Int32
            Get
                Return m_AgencyActivityId
            End Get
            Set(ByVal value As Int32)
                ' Setting AgencyActivityId to 0 still yields a serialized member because of
                ' EmitDefaultValue True. A 0 in any other id property makes that member vanish
                ' from the output.
                Me.SetFieldValue(Of Int32)(m_AgencyActivityId, value, "AgencyActivityId", True)
            End Set
        End Property

        Public Property AgencyOfRecordId() As Int32
            Get
                Return m_AgencyOfRecordId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_AgencyOfRecordId, value, "AgencyOfRecordId", True)
            End Set
        End Property

        Public Property AgencyId() As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property AgencyProducerId() As Int32
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_AgencyProducerId, value, "AgencyProducerId", True)
            End Set
        End Property

        Public Property CompanyStateLobId() As Int32
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property AgencyActivityTypeId() As Int32
            Get
                Return m_AgencyActivityTypeId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_AgencyActivityTypeId, value, "AgencyActivityTypeId", True)
            End Set
        End Property

        Public Property AgencyActivityType() As String
            Get
                Return m_AgencyActivityType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_AgencyActivityType, value, "AgencyActivityType", True)
            End Set
        End Property

        Public Property TransactionType() As String
            Get
                Return m_TransactionType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_TransactionType, value, "TransactionType", True)
            End Set
        End Property

        Public Property TransReasonId() As Int32
            Get
                Return m_TransReasonId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_TransReasonId, value, "TransReasonId", True)
            End Set
        End Property

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                ' The setter does not trim or normalize PolicyNumber. Nothing or whitespace is
                ' stored as given, and only the OnSerializing callback changes it, and only while
                ' the object is being written.
                Me.SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property PolicyStatusCodeId() As Int32
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_PolicyStatusCodeId, value, "PolicyStatusCodeId", True)
            End Set
        End Property

        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property InsuredName() As String
            Get
                Return m_InsuredName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_InsuredName, value, "InsuredName", True)
            End Set
        End Property

        Public Property EffectiveDate() As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As DateTime)
                Me.SetFieldValue(Of DateTime)(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        Public Property ExpirationDate() As DateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As DateTime)
                Me.SetFieldValue(Of DateTime)(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        Public Property Reference() As String
            Get
                Return m_Reference
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_Reference, value, "Reference", True)
            End Set
        End Property

        Public Property AAType() As String
            Get
                Return m_AAType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_AAType, value, "AAType", True)
            End Set
        End Property

        Public Property BillMethodId() As Int32
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property

        Public Property BillMethod() As String
            Get
                Return m_BillMethod
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_BillMethod, value, "BillMethod", True)
            End Set
        End Property

        Public Property AccountingDate() As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal value As InsDateTime)
                ' The InsDateTime passed in is stored as given. If it reports IsEmpty, the
                ' callbacks later switch it with SetToNothing before writing and back with
                ' SetToEmpty afterwards.
                Me.SetFieldValue(Of InsDateTime)(m_AccountingDate, value, "AccountingDate", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                ' No rounding, sign or range check is applied, so a negative or many-decimal
                ' amount is stored exactly as passed.
                Me.SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property Rate() As Decimal
            Get
                Return m_Rate
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Rate, value, "Rate", True)
            End Set
        End Property

        Public Property Commission() As Decimal
            Get
                Return m_Commission
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Commission, value, "Commission", True)
            End Set
        End Property

        Public Property NetDue() As Decimal
            Get
                Return m_NetDue
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_NetDue, value, "NetDue", True)
            End Set
        End Property

        Public Property AmountDue() As Decimal
            Get
                Return m_AmountDue
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AmountDue, value, "AmountDue", True)
            End Set
        End Property

        Public Property AmountPaid() As Decimal
            Get
                Return m_AmountPaid
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AmountPaid, value, "AmountPaid", True)
            End Set
        End Property

        Public Property Balance() As Decimal
            Get
                Return m_Balance
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Balance, value, "Balance", True)
            End Set
        End Property

        Public Property UsersId() As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property CheckItemId() As Int32
            Get
                Return m_CheckItemId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_CheckItemId, value, "CheckItemId", True)
            End Set
        End Property

        Public Property AddedDate() As DateTime
            Get
                Return m_AddedDate
            End Get
            Set(ByVal value As DateTime)
                Me.SetFieldValue(Of DateTime)(m_AddedDate, value, "AddedDate", True)
            End Set
        End Property

        Public Property PCAddedDate() As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As DateTime)
                Me.SetFieldValue(Of DateTime)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        Public Property BillingCashInSourceId() As Int32
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_BillingCashInSourceId, value, "BillingCashInSourceId", True)
            End Set
        End Property

        Public Property CheckDate() As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_CheckDate, value, "CheckDate", True)
            End Set
        End Property

        Public Property Cleared() As Boolean
            Get
                Return m_Cleared
            End Get
            Set(ByVal value As Boolean)
                ' Setting Cleared does not change ClearDate, and setting ClearDate does not change
                ' Cleared; the two are stored independently.
                Me.SetFieldValue(Of Boolean)(m_Cleared, value, "Cleared", True)
            End Set
        End Property

        Public Property ClearDate() As InsDateTime
            Get
                Return m_ClearDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_ClearDate, value, "ClearDate", True)
            End Set
        End Property

        Public Property Generated() As Boolean
            Get
                Return m_Generated
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Generated, value, "Generated", True)
            End Set
        End Property

        Public Property AdjustAgencyActivityId() As Int32
            Get
                Return m_AdjustAgencyActivityId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_AdjustAgencyActivityId, value, "AdjustAgencyActivityId", True)
            End Set
        End Property

        Public Property PolicyExpirationDate() As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_PolicyExpirationDate, value, "PolicyExpirationDate", True)
            End Set
        End Property

        Public Property PolicyEffectiveDate() As InsDateTime
            Get
                Return m_PolicyEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_PolicyEffectiveDate, value, "PolicyEffectiveDate", True)
            End Set
        End Property

        Public Property TransTypeId() As Int32
            Get
                Return m_TransTypeId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_TransTypeId, value, "TransTypeId", True)
            End Set
        End Property

        Public Property TransTypeDescription() As String
            Get
                Return m_TransTypeDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_TransTypeDescription, value, "TransTypeDescription", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property TransactionEffectiveDate() As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_TransactionEffectiveDate, value, "TransactionEffectiveDate", True)
            End Set
        End Property

        Public Property TransactionDate() As InsDateTime
            Get
                Return m_TransactionDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property

        Public Property AssessmentPremiumCommissionable() As Decimal
            Get
                Return m_AssessmentPremiumCommissionable
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AssessmentPremiumCommissionable, value, "AssessmentPremiumCommissionable", True)
            End Set
        End Property

        Public Property PremiumCommissionable() As Decimal
            Get
                Return m_PremiumCommissionable
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumCommissionable, value, "PremiumCommissionable", True)
            End Set
        End Property

        Public Property PremiumNonCommissionable() As Decimal
            Get
                Return m_PremiumNonCommissionable
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumNonCommissionable, value, "PremiumNonCommissionable", True)
            End Set
        End Property

        Public Property PremiumWrittenFee() As Decimal
            Get
                Return m_PremiumWrittenFee
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumWrittenFee, value, "PremiumWrittenFee", True)
            End Set
        End Property

        Public Property ClientId() As Int32
            Get
                Return m_ClientId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_ClientId, value, "ClientId", True)
            End Set
        End Property

        Public Property BillingAccountId() As Int32
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property

        Public Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(ByVal value As Name)
                ' The Name reference is stored as given. The callbacks do not touch it, so Nothing
                ' stays Nothing and is left out of the output.
                Me.SetFieldValue(Of Name)(m_Name, value, "Name", True)
            End Set
        End Property

        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(ByVal value As Address)
                ' Because m_Address is a property, Visual Basic passes it to the ByRef parameter
                ' by copying its current value in. After SetFieldValue returns, it writes the
                ' parameter back through the m_Address setter.
                Me.SetFieldValue(Of Address)(m_Address, value, "Address", True)
            End Set
        End Property

        Public Property HideFromDisplayFlag() As Boolean
            Get
                Return m_HideFromDisplayFlag
            End Get
            Set(ByVal value As Boolean)
                ' HideFromDisplayFlag is only stored and serialized. Nothing in this class filters
                ' or hides anything based on it.
                Me.SetFieldValue(Of Boolean)(m_HideFromDisplayFlag, value, "HideFromDisplayFlag", True)
            End Set
        End Property

        Public Property DisplayBalance() As Decimal
            Get
                Return m_DisplayBalance
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_DisplayBalance, value, "DisplayBalance", True)
            End Set
        End Property

        Public Property DisplayAmount() As Decimal
            Get
                Return m_DisplayAmount
            End Get
            Set(ByVal value As Decimal)
                ' DisplayAmount is set independently of Amount. A value of 0 is omitted on output
                ' like the other Decimal members.
                Me.SetFieldValue(Of Decimal)(m_DisplayAmount, value, "DisplayAmount", True)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Runs just before the object is written. Each blank string, including one of only spaces,
        ''' becomes Nothing so its member is omitted under EmitDefaultValue False; Reference holding
        ''' three spaces, for example, is not sent at all. This changes the live instance, so code
        ''' reading it during serialization can see Nothing where an empty string would otherwise
        ''' be.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Exactly twelve string fields, which are all the string fields in the class, plus
            ' three InsDateTime fields are handled. A new string or date field needs an entry here
            ' and in both callbacks below to be treated the same way.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Reference) Then m_Reference = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            ' Only AccountingDate, ClearDate and CheckDate are checked with IsEmpty and switched
            ' with SetToNothing. The remaining InsDateTime fields are not in this list.
            If m_AccountingDate.IsEmpty Then m_AccountingDate.SetToNothing()
            If m_ClearDate.IsEmpty Then m_ClearDate.SetToNothing()
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
            If String.IsNullOrWhiteSpace(m_CompanyName) Then m_CompanyName = Nothing
            If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing
            If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyActivityType) Then m_AgencyActivityType = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionType) Then m_TransactionType = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredName) Then m_InsuredName = Nothing
            If String.IsNullOrWhiteSpace(m_AAType) Then m_AAType = Nothing
            If String.IsNullOrWhiteSpace(m_BillMethod) Then m_BillMethod = Nothing
            If String.IsNullOrWhiteSpace(m_TransTypeDescription) Then m_TransTypeDescription = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing finishes and puts the in-memory state back. Each string turned into
        ''' Nothing above becomes String.Empty, and the three dates go from nothing back to empty.
        ''' The round trip loses whitespace: Reference of three spaces becomes Nothing while writing
        ''' and String.Empty afterwards, not the original spaces. A string that was already Nothing
        ''' before writing also ends as String.Empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            ' IsNothing and SetToEmpty reverse the IsEmpty and SetToNothing calls in
            ' OnSerializingMethod. Each date handled there has its counterpart here.
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_ClearDate.IsNothing Then m_ClearDate.SetToEmpty()
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_LobName Is Nothing Then m_LobName = String.Empty
            If m_AgencyActivityType Is Nothing Then m_AgencyActivityType = String.Empty
            If m_TransactionType Is Nothing Then m_TransactionType = String.Empty
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
            If m_AAType Is Nothing Then m_AAType = String.Empty
            If m_BillMethod Is Nothing Then m_BillMethod = String.Empty
            If m_TransTypeDescription Is Nothing Then m_TransTypeDescription = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after an instance is read. Members absent from the input, including every blank
        ''' string a sender of this type suppressed, leave their fields at Nothing because no
        ''' constructor runs. This callback turns each listed string into String.Empty and each
        ''' listed date from nothing to empty, so the read object matches the sender's state after
        ''' its own OnSerializedMethod. Absent ids, decimals and booleans need no help and arrive as
        ''' 0 or False.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The list matches OnSerializedMethod field for field. Keeping the two identical keeps
            ' an object that was just written and one freshly read in the same state.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_AccountingDate.IsNothing Then m_AccountingDate.SetToEmpty()
            If m_ClearDate.IsNothing Then m_ClearDate.SetToEmpty()
            ' CheckDate is the last of the three dates restored. The other InsDateTime fields keep
            ' whatever value deserialization produced.
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_LobName Is Nothing Then m_LobName = String.Empty
            If m_AgencyActivityType Is Nothing Then m_AgencyActivityType = String.Empty
            If m_TransactionType Is Nothing Then m_TransactionType = String.Empty
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
            If m_AAType Is Nothing Then m_AAType = String.Empty
            If m_BillMethod Is Nothing Then m_BillMethod = String.Empty
            ' TransTypeDescription completes the twelve strings. After this callback none of them
            ' is Nothing, whatever the input contained.
            If m_TransTypeDescription Is Nothing Then m_TransTypeDescription = String.Empty
        End Sub

    End Class

End Namespace
