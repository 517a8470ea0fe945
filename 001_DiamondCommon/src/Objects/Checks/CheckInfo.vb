' Holds one wide row of check, payee, mailing address, claim, adjuster and agency data, and
' exposes it both to a column-mapped data layer (through the DataField attributes) and to the
' data-contract serializer (through the DataMember attributes). Each column sits in a protected
' backing field with a matching public property, and every setter except
' ClaimTransactionSplitNumber's passes the field, the new value and the property name as text to
' SetFieldValue. Two nested objects, the Subline collection and AgencyAddress, are created the
' first time they are read, and both are registered by name in the overridden Children map. Three
' serialization callbacks work as a set: before writing, blank strings become Nothing and empty
' dates are switched to their nothing state so EmitDefaultValue:=False drops them. After writing,
' and again after reading, those values are turned back into String.Empty or the empty date, so
' the rest of the program can rely on non-null strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting

Namespace Objects.Checks

    ''' <summary>
    '''     Represents a check selected info.
    '''     This object represents dbo.check table.
    ''' </summary>
    <Serializable()>
    <KnownType(GetType(Address))>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class CheckInfo
        Inherits InsObject


        ''' <summary>
        ''' CheckId is the first of many Int32 fields marked EmitDefaultValue:=False. A value of 0
        ''' is left out when the object is written, and a reader that finds no element keeps the
        ''' Int32 default of 0, so after a round trip 0 and a missing value look the same. Every
        ''' DataField attribute in the class passes True as its second argument, except the ones on
        ''' PersonalMailBox and InCareOf.
        ''' </summary>
        <DataMember(Name:="CheckId", EmitDefaultValue:=False)>
        <DataField("check_id", True)>
        Protected m_CheckId As Int32

        ''' <summary>
        ''' AddressId is kept as a bare key. The address text travels separately in HouseNum through
        ''' RuralAddress, and nothing in this class loads one from the other or checks that they
        ''' agree.
        ''' </summary>
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)>
        <DataField("address_id", True)>
        Protected m_AddressId As Int32

        ''' <summary>
        ''' NameId and Name2Id are two independent name keys. The class never derives DisplayName,
        ''' FirstName, MiddleName or LastName from them, because those values arrive as their own
        ''' columns.
        ''' </summary>
        <DataMember(Name:="NameId", EmitDefaultValue:=False)>
        <DataField("name_id", True)>
        Protected m_NameId As Int32

        ''' <summary>
        ''' Name2Id is mapped to name2_id and has the same zero-is-omitted behaviour as NameId.
        ''' </summary>
        <DataMember(Name:="Name2Id", EmitDefaultValue:=False)>
        <DataField("name2_id", True)>
        Protected m_Name2Id As Int32

        ''' <summary>
        ''' CheckDescription starts as String.Empty through its initializer. The data-contract
        ''' serializer builds instances without running field initializers, though, so a
        ''' deserialized object would hold Nothing here if OnDeserializedMethod did not put
        ''' String.Empty back.
        ''' </summary>
        <DataMember(Name:="CheckDescription", EmitDefaultValue:=False)>
        <DataField("check_description", True)>
        Protected m_CheckDescription As String = String.Empty

        ''' <summary>
        ''' TotalAmount is a Decimal, so a zero total is not written and comes back as 0D. Nothing
        ''' in the class compares it with CheckItemAmount or DeductibleAmount, so keeping these
        ''' amounts consistent is the caller's job.
        ''' </summary>
        <DataMember(Name:="TotalAmount", EmitDefaultValue:=False)>
        <DataField("total_amount", True)>
        Protected m_TotalAmount As Decimal

        ''' <summary>
        ''' The date fields use InsDateTime, not DateTime. The serialization callbacks move each
        ''' date between its empty and nothing states through InsDateTime's own members, never by
        ''' comparing it with Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)>
        <DataField("policy_eff_date", True)>
        Protected m_PolicyEffectiveDate As InsDateTime

        ''' <summary>
        ''' PolicyExpirationDate is handled exactly like PolicyEffectiveDate in all three callbacks.
        ''' The class does not check that expiration follows effective date.
        ''' </summary>
        <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)>
        <DataField("policy_exp_date", True)>
        Protected m_PolicyExpirationDate As InsDateTime

        ''' <summary>
        ''' SpelledAmount is a stored column in its own right. No code here builds it from
        ''' TotalAmount, so setting only one of the two leaves them disagreeing.
        ''' </summary>
        <DataMember(Name:="SpelledAmount", EmitDefaultValue:=False)>
        <DataField("spelled_amount", True)>
        Protected m_SpelledAmount As String = String.Empty

        ''' <summary>
        ''' Remark is one of the strings that the callbacks blank out when it is whitespace-only. A
        ''' remark of a few spaces therefore never reaches the serialized output.
        ''' </summary>
        <DataMember(Name:="Remark", EmitDefaultValue:=False)>
        <DataField("remark", True)>
        Protected m_Remark As String = String.Empty

        ''' <summary>
        ''' DateAdded is a plain InsDateTime with no default beyond the type's own. The class never
        ''' stamps it, so it stays empty unless the data source or a caller sets it.
        ''' </summary>
        <DataMember(Name:="DateAdded", EmitDefaultValue:=False)>
        <DataField("date_added", True)>
        Protected m_DateAdded As InsDateTime

        ''' <summary>
        ''' HouseNum, AptNum and StreetName are stored as separate strings. Being strings, they keep
        ''' text such as leading zeros or letters exactly as supplied. Each of the three appears in
        ''' all three callback lists.
        ''' </summary>
        <DataMember(Name:="HouseNum", EmitDefaultValue:=False)>
        <DataField("house_num", True)>
        Protected m_HouseNum As String = String.Empty

        ''' <summary>
        ''' AptNum maps to apt_num. When it is empty it is omitted on the wire and comes back as
        ''' String.Empty.
        ''' </summary>
        <DataMember(Name:="AptNum", EmitDefaultValue:=False)>
        <DataField("apt_num", True)>
        Protected m_AptNum As String = String.Empty

        ''' <summary>
        ''' StreetName follows the same initializer and callback pattern as HouseNum.
        ''' </summary>
        <DataMember(Name:="StreetName", EmitDefaultValue:=False)>
        <DataField("street_name", True)>
        Protected m_StreetName As String = String.Empty

        ''' <summary>
        ''' Unlike its neighbours, PersonalMailBox has no String.Empty initializer, its DataField
        ''' has a single argument, and no serialization callback touches it. A new or deserialized
        ''' instance can therefore return Nothing from this property.
        ''' </summary>
        <DataMember(Name:="PersonalMailBox", EmitDefaultValue:=False)>
        <DataField("personal_mailbox")>
        Protected m_PersonalMailBox As String

        ''' <summary>
        ''' InCareOf has the same shape as PersonalMailBox: no initializer, a single-argument
        ''' DataField, and no callback handling. Code that reads it must allow for Nothing.
        ''' </summary>
        <DataMember(Name:="InCareOf", EmitDefaultValue:=False)>
        <DataField("in_care_of")>
        Protected m_InCareOf As String

        ''' <summary>
        ''' City, State and Zip complete the split address. They are normalized in the callbacks,
        ''' but DisplayAddress is not rebuilt from them when they change.
        ''' </summary>
        <DataMember(Name:="City", EmitDefaultValue:=False)>
        <DataField("city", True)>
        Protected m_City As String = String.Empty

        ''' <summary>
        ''' State maps to the column state. StateName further down maps to statename and is a
        ''' separate field with its own value.
        ''' </summary>
        <DataMember(Name:="State", EmitDefaultValue:=False)>
        <DataField("state", True)>
        Protected m_State As String = String.Empty

        ''' <summary>
        ''' Zip is held as a string, so formats with a hyphen or leading zeros pass through
        ''' unchanged. A whitespace-only zip is written as absent.
        ''' </summary>
        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        <DataField("zip", True)>
        Protected m_Zip As String = String.Empty

        ''' <summary>
        ''' Other is declared among the address parts but is handled near the end of each callback
        ''' list. This order has no effect, because each callback statement touches only its own
        ''' field.
        ''' </summary>
        <DataMember(Name:="Other", EmitDefaultValue:=False)>
        <DataField("other", True)>
        Protected m_Other As String = String.Empty

        ''' <summary>
        ''' RuralAddress is another free-text address column. Like Other, it is normalized in the
        ''' callbacks but nothing else in the class reads it.
        ''' </summary>
        <DataMember(Name:="RuralAddress", EmitDefaultValue:=False)>
        <DataField("rural_address", True)>
        Protected m_RuralAddress As String = String.Empty

        ''' <summary>
        ''' ExternalCustomerAccountNumber is the last string normalized in each callback. A new
        ''' string field added below it should be added to all three lists in the same way.
        ''' </summary>
        <DataMember(Name:="ExternalCustomerAccountNumber", EmitDefaultValue:=False)>
        <DataField("external_customer_account_number", True)>
        Protected m_ExternalCustomerAccountNumber As String = String.Empty

        ''' <summary>
        ''' DisplayAddress is pre-formatted text taken from its own column. Changing HouseNum, City
        ''' or any other part leaves this value as it was.
        ''' </summary>
        <DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
        <DataField("display_address", True)>
        Protected m_DisplayAddress As String = String.Empty

        ''' <summary>
        ''' DisplayName is likewise independent of FirstName, MiddleName and LastName. This class
        ''' never recomputes it.
        ''' </summary>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        <DataField("display_name", True)>
        Protected m_DisplayName As String = String.Empty

        ''' <summary>
        ''' AgencyDoingBusinessAs is declared with the same attributes as its neighbours, but it is
        ''' missing from all three callback lists. It keeps its initializer value on a new instance,
        ''' and it can be Nothing after deserialization when the input lacks it.
        ''' </summary>
        <DataMember(Name:="AgencyDoingBusinessAs", EmitDefaultValue:=False)>
        <DataField("agency_doing_business_as", True)>
        Protected m_AgencyDoingBusinessAs As String = String.Empty

        ''taxnum from dbo.name
        <DataMember(Name:="TaxNum", EmitDefaultValue:=False)>
        <DataField("taxnum", True)>
        Protected m_TaxNum As String = String.Empty

        ''' <summary>
        ''' FirstName, MiddleName and LastName are independent columns. An empty middle name is
        ''' common and round-trips as String.Empty through the callbacks.
        ''' </summary>
        <DataMember(Name:="FirstName", EmitDefaultValue:=False)>
        <DataField("first_name", True)>
        Protected m_FirstName As String = String.Empty

        ''' <summary>
        ''' MiddleName is blanked before writing when it is whitespace-only. After writing or
        ''' reading it comes back as String.Empty.
        ''' </summary>
        <DataMember(Name:="MiddleName", EmitDefaultValue:=False)>
        <DataField("middle_name", True)>
        Protected m_MiddleName As String = String.Empty

        ''' <summary>
        ''' LastName is the last of the three name parts and follows the same pattern.
        ''' </summary>
        <DataMember(Name:="LastName", EmitDefaultValue:=False)>
        <DataField("last_name", True)>
        Protected m_LastName As String = String.Empty

        ''' <summary>
        ''' StateName maps to statename and sits beside State. TaxCodeName further down is yet
        ''' another state-related string with its own column.
        ''' </summary>
        <DataMember(Name:="StateName", EmitDefaultValue:=False)>
        <DataField("statename", True)>
        Protected m_StateName As String = String.Empty

        ''' <summary>
        ''' CheckItemId identifies a single item, while CheckId identifies the whole check. So each
        ''' instance carries both check-level values, such as TotalAmount, and item-level values,
        ''' such as CheckItemAmount.
        ''' </summary>
        <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)>
        <DataField("checkitem_id", True)>
        Protected m_CheckItemId As Int32

        ''' <summary>
        ''' PayTo comes from the pay_to column. ClaimPayToTheOrderOf further down comes from
        ''' pay_to_the_order_of, and the class does not fall back from one to the other.
        ''' </summary>
        <DataMember(Name:="PayTo", EmitDefaultValue:=False)>
        <DataField("pay_to", True)>
        Protected m_PayTo As String = String.Empty

        ''' <summary>
        ''' CheckDate is one of the five InsDateTime fields listed in each callback.
        ''' </summary>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
        <DataField("check_date", True)>
        Protected m_CheckDate As InsDateTime

        ''' <summary>
        ''' CheckNumber is a string, so leading zeros in a check number survive storage and
        ''' serialization.
        ''' </summary>
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
        <DataField("check_number", True)>
        Protected m_CheckNumber As String = String.Empty

        ''' <summary>
        ''' AccountNumber and RoutingNumber are plain strings with no format checks in this class. A
        ''' whitespace-only value is dropped from the serialized output and restored as
        ''' String.Empty.
        ''' </summary>
        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
        <DataField("account_number", True)>
        Protected m_AccountNumber As String = String.Empty

        ''' <summary>
        ''' RoutingNumber maps to routing_number and follows the same callback handling as
        ''' AccountNumber.
        ''' </summary>
        <DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
        <DataField("routing_number", True)>
        Protected m_RoutingNumber As String = String.Empty

        ''' <summary>
        ''' POBox is normalized in the callbacks, unlike PersonalMailBox, which is not.
        ''' </summary>
        <DataMember(Name:="POBox", EmitDefaultValue:=False)>
        <DataField("pobox", True)>
        Protected m_POBox As String = String.Empty

        ''' <summary>
        ''' CheckStatusId holds a status key. A status of 0 cannot be told apart from no status
        ''' after serialization, because zero is not emitted.
        ''' </summary>
        <DataMember(Name:="CheckStatusId", EmitDefaultValue:=False)>
        <DataField("checkstatus_id", True)>
        Protected m_CheckStatusId As Int32

        ''' <summary>
        ''' CheckTypeId has the same zero-omission rule as the other Int32 keys.
        ''' </summary>
        <DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)>
        <DataField("checktype_id", True)>
        Protected m_CheckTypeId As Int32

        ''' <summary>
        ''' BankAccountId is stored as a bare key. No bank account details are loaded here apart
        ''' from AccountNumber and RoutingNumber, which have their own columns.
        ''' </summary>
        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
        <DataField("bankaccount_id", True)>
        Protected m_BankAccountId As Int32

        ''' <summary>
        ''' CompanyStateLobId maps to companystatelob_id. CompanyId near the end of the field list
        ''' is a separate key.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        <DataField("companystatelob_id", True)>
        Protected m_CompanyStateLobId As Int32

        ''' <summary>
        ''' From ClaimNumber on, the property docs no longer carry the DbNull remark. These string
        ''' fields are still initialized to String.Empty and still normalized in all three
        ''' callbacks.
        ''' </summary>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        <DataField("claim_number", True)>
        Protected m_ClaimNumber As String = String.Empty

        ''' <summary>
        ''' Policy is a string column and has nothing to do with PolicyEffectiveDate or
        ''' PolicyExpirationDate in this class.
        ''' </summary>
        <DataMember(Name:="Policy", EmitDefaultValue:=False)>
        <DataField("policy", True)>
        Protected m_Policy As String = String.Empty

        ''' <summary>
        ''' AgencyCode has no String.Empty initializer, but the callbacks do list it. A freshly
        ''' built instance returns Nothing, while one that has been serialized or deserialized
        ''' returns String.Empty when the value was blank.
        ''' </summary>
        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
        <DataField("agency_code", True)>
        Protected m_AgencyCode As String

        ''' <summary>
        ''' AgencyDisplayName and AgencyDisplayAddress are pre-formatted strings. AgencyAddress
        ''' further down is a separate Address object, and nothing copies values between them.
        ''' </summary>
        <DataMember(Name:="AgencyDisplayName", EmitDefaultValue:=False)>
        <DataField("agency_display_name", True)>
        Protected m_AgencyDisplayName As String = String.Empty

        ''' <summary>
        ''' SuspenseAccountId is another zero-omitted Int32 key.
        ''' </summary>
        <DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)>
        <DataField("suspenseaccount_id", True)>
        Protected m_SuspenseAccountId As Int32

        ''' <summary>
        ''' AgencyDisplayAddress is normalized in the callbacks like the other display strings.
        ''' </summary>
        <DataMember(Name:="AgencyDisplayAddress", EmitDefaultValue:=False)>
        <DataField("agency_display_address", True)>
        Protected m_AgencyDisplayAddress As String = String.Empty

        ''' <summary>
        ''' ClaimantDisplayName opens the block of claim-contact strings. Each one is initialized to
        ''' String.Empty and listed in every callback.
        ''' </summary>
        <DataMember(Name:="ClaimantDisplayName", EmitDefaultValue:=False)>
        <DataField("claimant_display_name", True)>
        Protected m_ClaimantDisplayName As String = String.Empty

        ''' <summary>
        ''' The adjuster, supervisor and outside-adjuster contacts each have six parallel fields:
        ''' display name, email, work phone, work extension, cell phone and cell extension. A new
        ''' contact field should be added to all three blocks and to all three callback lists.
        ''' </summary>
        <DataMember(Name:="ClaimAdjusterDisplayName", EmitDefaultValue:=False)>
        <DataField("claimadjuster_display_name", True)>
        Protected m_ClaimAdjusterDisplayName As String = String.Empty

        ''' <summary>
        ''' ClaimAdjusterEmail is stored as given, with no format check in this class.
        ''' </summary>
        <DataMember(Name:="ClaimAdjusterEmail", EmitDefaultValue:=False)>
        <DataField("claimadjuster_email", True)>
        Protected m_ClaimAdjusterEmail As String = String.Empty

        ''' <summary>
        ''' Phone numbers and extensions are strings, so separators and leading zeros are kept
        ''' exactly as the source supplies them.
        ''' </summary>
        <DataMember(Name:="ClaimAdjusterWorkPhoneNum", EmitDefaultValue:=False)>
        <DataField("claimadjuster_work_phone_num", True)>
        Protected m_ClaimAdjusterWorkPhoneNum As String = String.Empty

        ''' <summary>
        ''' A whitespace-only extension is omitted when the object is written, like any other blank
        ''' string here.
        ''' </summary>
        <DataMember(Name:="ClaimAdjusterWorkPhoneExt", EmitDefaultValue:=False)>
        <DataField("claimadjuster_work_phone_ext", True)>
        Protected m_ClaimAdjusterWorkPhoneExt As String = String.Empty

        <DataMember(Name:="ClaimAdjusterCellPhoneNum", EmitDefaultValue:=False)>
        <DataField("claimadjuster_cell_phone_num", True)>
        Protected m_ClaimAdjusterCellPhoneNum As String = String.Empty

        <DataMember(Name:="ClaimAdjusterCellPhoneExt", EmitDefaultValue:=False)>
        <DataField("claimadjuster_cell_phone_ext", True)>
        Protected m_ClaimAdjusterCellPhoneExt As String = String.Empty

        ''' <summary>
        ''' The supervisor block mirrors the adjuster block field for field. Its columns use the
        ''' claimsupervisor_ prefix.
        ''' </summary>
        <DataMember(Name:="ClaimSupervisorDisplayName", EmitDefaultValue:=False)>
        <DataField("claimsupervisor_display_name", True)>
        Protected m_ClaimSupervisorDisplayName As String = String.Empty

        <DataMember(Name:="ClaimSupervisorEmail", EmitDefaultValue:=False)>
        <DataField("claimsupervisor_email", True)>
        Protected m_ClaimSupervisorEmail As String = String.Empty

        <DataMember(Name:="ClaimSupervisorWorkPhoneNum", EmitDefaultValue:=False)>
        <DataField("claimsupervisor_work_phone_num", True)>
        Protected m_ClaimSupervisorWorkPhoneNum As String = String.Empty

        <DataMember(Name:="ClaimSupervisorWorkPhoneExt", EmitDefaultValue:=False)>
        <DataField("claimsupervisor_work_phone_ext", True)>
        Protected m_ClaimSupervisorWorkPhoneExt As String = String.Empty

        <DataMember(Name:="ClaimSupervisorCellPhoneNum", EmitDefaultValue:=False)>
        <DataField("claimsupervisor_cell_phone_num", True)>
        Protected m_ClaimSupervisorCellPhoneNum As String = String.Empty

        <DataMember(Name:="ClaimSupervisorCellPhoneExt", EmitDefaultValue:=False)>
        <DataField("claimsupervisor_cell_phone_ext", True)>
        Protected m_ClaimSupervisorCellPhoneExt As String = String.Empty

        ''' <summary>
        ''' The properties carry the ClaimOutsideAdjuster prefix, but the columns use the shorter
        ''' outsideadjuster_ prefix. A search by column name needs the shorter form.
        ''' </summary>
        <DataMember(Name:="ClaimOutsideAdjusterDisplayName", EmitDefaultValue:=False)>
        <DataField("outsideadjuster_display_name", True)>
        Protected m_ClaimOutsideAdjusterDisplayName As String = String.Empty

        ''' <summary>
        ''' ClaimOutsideAdjusterEmail maps to outsideadjuster_email.
        ''' </summary>
        <DataMember(Name:="ClaimOutsideAdjusterEmail", EmitDefaultValue:=False)>
        <DataField("outsideadjuster_email", True)>
        Protected m_ClaimOutsideAdjusterEmail As String = String.Empty

        ''' <summary>
        ''' The outside-adjuster phone fields follow the same string rules as the adjuster and
        ''' supervisor phone fields.
        ''' </summary>
        <DataMember(Name:="ClaimOutsideAdjusterWorkPhoneNum", EmitDefaultValue:=False)>
        <DataField("outsideadjuster_work_phone_num", True)>
        Protected m_ClaimOutsideAdjusterWorkPhoneNum As String = String.Empty

        <DataMember(Name:="ClaimOutsideAdjusterWorkPhoneExt", EmitDefaultValue:=False)>
        <DataField("outsideadjuster_work_phone_ext", True)>
        Protected m_ClaimOutsideAdjusterWorkPhoneExt As String = String.Empty

        <DataMember(Name:="ClaimOutsideAdjusterCellPhoneNum", EmitDefaultValue:=False)>
        <DataField("outsideadjuster_cell_phone_num", True)>
        Protected m_ClaimOutsideAdjusterCellPhoneNum As String = String.Empty

        <DataMember(Name:="ClaimOutsideAdjusterCellPhoneExt", EmitDefaultValue:=False)>
        <DataField("outsideadjuster_cell_phone_ext", True)>
        Protected m_ClaimOutsideAdjusterCellPhoneExt As String = String.Empty


        ''' <summary>
        ''' ClaimLossTypeDscr maps to the column claim_loss_type, not to a column ending in _dscr.
        ''' The property remarks call it the description of the loss type.
        ''' </summary>
        <DataMember(Name:="ClaimLossTypeDscr", EmitDefaultValue:=False)>
        <DataField("claim_loss_type", True)>
        Protected m_ClaimLossTypeDscr As String = String.Empty

        ''' <summary>
        ''' LossDate is an InsDateTime, so it is normalized with the other four dates rather than
        ''' with the strings.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        <DataField("loss_date", True)>
        Protected m_LossDate As InsDateTime

        ''' <summary>
        ''' The coverage and sub-exposure descriptions are display text. No ids for them are held in
        ''' this class.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureCoverageDescription", EmitDefaultValue:=False)>
        <DataField("claimfeature_coverage_description", True)>
        Protected m_ClaimFeatureCoverageDescription As String = String.Empty

        ''' <summary>
        ''' ClaimFeatureSubExposureDescription maps to claimfeature_subexposure_description and
        ''' follows the usual string callbacks.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureSubExposureDescription", EmitDefaultValue:=False)>
        <DataField("claimfeature_subexposure_description", True)>
        Protected m_ClaimFeatureSubExposureDescription As String = String.Empty

        ''' <summary>
        ''' The benefit start and end values are strings, not InsDateTime. They go through the
        ''' blank-to-Nothing string handling, not the date handling, and this class never parses
        ''' them as dates.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionBenefitStart", EmitDefaultValue:=False)>
        <DataField("claimtrans_benefit_start", True)>
        Protected m_ClaimTransactionBenefitStart As String = String.Empty

        ''' <summary>
        ''' ClaimTransactionBenefitEnd has the same string treatment as its start counterpart.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionBenefitEnd", EmitDefaultValue:=False)>
        <DataField("claimtrans_benefit_end", True)>
        Protected m_ClaimTransactionBenefitEnd As String = String.Empty

        ''' <summary>
        ''' ClaimTransactionBenefit is a Boolean, so False is never written and a reader gets False
        ''' whether the value was False or absent.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionBenefit", EmitDefaultValue:=False)>
        <DataField("claimtrans_benefit", True)>
        Protected m_ClaimTransactionBenefit As Boolean

        ''' <summary>
        ''' ClaimTransactionMemo is free text. It is emptied during serialization when it contains
        ''' only whitespace.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionMemo", EmitDefaultValue:=False)>
        <DataField("claimtrans_memo", True)>
        Protected m_ClaimTransactionMemo As String = String.Empty

        ''' <summary>
        ''' CheckItemAmount maps to the column named just amount. This is the item-level figure,
        ''' while TotalAmount belongs to the check.
        ''' </summary>
        <DataMember(Name:="CheckItemAmount", EmitDefaultValue:=False)>
        <DataField("amount", True)>
        Protected m_CheckItemAmount As Decimal

        ''' <summary>
        ''' DeductibleAmount is kept separately. No arithmetic in this class combines it with
        ''' CheckItemAmount or TotalAmount.
        ''' </summary>
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)>
        <DataField("deductible_amount", True)>
        Protected m_DeductibleAmount As Decimal

        ''' <summary>
        ''' ClaimPayTypeId holds a key only. No pay-type description is stored beside it.
        ''' </summary>
        <DataMember(Name:="ClaimPayTypeId", EmitDefaultValue:=False)>
        <DataField("claimpaytype_id", True)>
        Protected m_ClaimPayTypeId As Int32

        ''' <summary>
        ''' Reportable is a Boolean mapped to the column reportable_yesno_id. The conversion from
        ''' that column to True or False does not happen inside this class, and False is omitted on
        ''' the wire.
        ''' </summary>
        <DataMember(Name:="Reportable", EmitDefaultValue:=False)>
        <DataField("reportable_yesno_id", True)>
        Protected m_Reportable As Boolean

        ''' <summary>
        ''' ClaimPayeeBusinessTypeId is a key. ClaimBusinessType further down is a separate text
        ''' column.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeBusinessTypeId", EmitDefaultValue:=False)>
        <DataField("claimpayeebusinesstype_id", True)>
        Protected m_ClaimPayeeBusinessTypeId As Int32

        ''' <summary>
        ''' ClaimPayeeVer and ClaimPayeeNum are independent Int32 values. Both are dropped from
        ''' serialized output when they are 0.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeVer", EmitDefaultValue:=False)>
        <DataField("claimpayee_ver", True)>
        Protected m_ClaimPayeeVer As Int32

        ''' <summary>
        ''' ClaimPayeeNum maps to claimpayee_num.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeNum", EmitDefaultValue:=False)>
        <DataField("claimpayee_num", True)>
        Protected m_ClaimPayeeNum As Int32


        ''' <summary>
        ''' ClaimPayeeSubTypeId is another zero-omitted key.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeSubTypeId", EmitDefaultValue:=False)>
        <DataField("claimpayeesubtype_id", True)>
        Protected m_ClaimPayeeSubTypeId As Int32

        ''' <summary>
        ''' RemitToMemo1, RemitToMemo2 and RemitToMemo3 are three parallel text lines. Each is
        ''' normalized on its own, so an empty middle line is kept as String.Empty and is not
        ''' shifted up.
        ''' </summary>
        <DataMember(Name:="RemitToMemo1", EmitDefaultValue:=False)>
        <DataField("remit_to_memo_1", True)>
        Protected m_RemitToMemo1 As String = String.Empty

        <DataMember(Name:="RemitToMemo2", EmitDefaultValue:=False)>
        <DataField("remit_to_memo_2", True)>
        Protected m_RemitToMemo2 As String = String.Empty

        <DataMember(Name:="RemitToMemo3", EmitDefaultValue:=False)>
        <DataField("remit_to_memo_3", True)>
        Protected m_RemitToMemo3 As String = String.Empty

        ''' <summary>
        ''' Reading Subline never returns Nothing, because the first read creates an empty
        ''' collection and stores it. Writing goes through SetFieldValue with False as its last
        ''' argument, while every other setter in the class passes True.
        ''' </summary>
        Public Property Subline As InsCollection(Of GeneralLedgerEntryDetail)
            Get
                ' The lazy creation assigns m_Subline directly instead of going through
                ' SetFieldValue, so the first read does not go down the setter path.
                If m_Subline Is Nothing Then
                    m_Subline = New InsCollection(Of GeneralLedgerEntryDetail)
                End If
                Return m_Subline
            End Get
            Set
                ' The property name Subline is passed as a literal string. Renaming the property
                ' does not update this text automatically, and the same applies to every other
                ' setter.
                SetFieldValue(Of InsCollection(Of GeneralLedgerEntryDetail))(m_Subline, Value, "Subline", False)
            End Set
        End Property

        ''' <summary>
        ''' ClaimTransactionCategoryId and ClaimTransactionTypeId hold keys.
        ''' ClaimTransactionCategory and ClaimTransactionType below hold the matching _dscr text,
        ''' and nothing here keeps each key and its text in step.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionCategoryId", EmitDefaultValue:=False)>
        <DataField("claimtransactioncategory_id", True)>
        Protected m_ClaimTransactionCategoryId As Int32

        <DataMember(Name:="ClaimTransactionTypeId", EmitDefaultValue:=False)>
        <DataField("claimtransactiontype_id", True)>
        Protected m_ClaimTransactionTypeId As Int32

        ''' <summary>
        ''' ClaimTransactionCategory maps to claimtransactioncategory_dscr, even though its property
        ''' name has no Dscr suffix.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionCategory", EmitDefaultValue:=False)>
        <DataField("claimtransactioncategory_dscr", True)>
        Protected m_ClaimTransactionCategory As String = String.Empty

        ''' <summary>
        ''' ClaimTransactionType maps to claimtransactiontype_dscr and is the text partner of
        ''' ClaimTransactionTypeId.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionType", EmitDefaultValue:=False)>
        <DataField("claimtransactiontype_dscr", True)>
        Protected m_ClaimTransactionType As String = String.Empty

        ''' <summary>
        ''' The class holds three tax numbers, TaxNum, ClaimantTaxNum and VendorTaxNumber, each from
        ''' its own column. None is derived from another.
        ''' </summary>
        <DataMember(Name:="ClaimantTaxNum", EmitDefaultValue:=False)>
        <DataField("claimant_taxnum", True)>
        Protected m_ClaimantTaxNum As String = String.Empty

        ''' <summary>
        ''' TaxCode and TaxCodeName are stored as text pairs. The property docs describe them as a
        ''' state code and a state name.
        ''' </summary>
        <DataMember(Name:="TaxCode", EmitDefaultValue:=False)>
        <DataField("taxcode", True)>
        Protected m_TaxCode As String = String.Empty

        <DataMember(Name:="TaxCodeName", EmitDefaultValue:=False)>
        <DataField("taxcode_name", True)>
        Protected m_TaxCodeName As String = String.Empty

        ''' <summary>
        ''' ClaimPayeeLegalName and ClaimPayeeLegalAddress are separate from DisplayName and
        ''' DisplayAddress. The class never falls back from one pair to the other.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeLegalName", EmitDefaultValue:=False)>
        <DataField("claimpayeelegal_name", True)>
        Protected m_ClaimPayeeLegalName As String = String.Empty

        <DataMember(Name:="ClaimPayeeLegalAddress", EmitDefaultValue:=False)>
        <DataField("claimpayeelegal_address", True)>
        Protected m_ClaimPayeeLegalAddress As String = String.Empty

        ''' <summary>
        ''' ClaimPayToTheOrderOf maps to pay_to_the_order_of and is normalized in the callbacks.
        ''' PayTo is a separate field.
        ''' </summary>
        <DataMember(Name:="ClaimPayToTheOrderOf", EmitDefaultValue:=False)>
        <DataField("pay_to_the_order_of", True)>
        Protected m_ClaimPayToTheOrderOf As String = String.Empty

        ''' <summary>
        ''' ClaimantNum and FeatureNum are declared Integer, while the neighbouring fields use
        ''' Int32. In Visual Basic both names mean the same 32-bit type, so the difference has no
        ''' effect.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        <DataField("claimant_num", True)>
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' FeatureNum maps to claimfeature_num.
        ''' </summary>
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        <DataField("claimfeature_num", True)>
        Protected m_FeatureNum As Integer

        ''' <summary>
        ''' TransactionNum maps to claimtransaction_num. ClaimTransactionSplitNumber further down is
        ''' a separate counter.
        ''' </summary>
        <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)>
        <DataField("claimtransaction_num", True)>
        Protected m_TransactionNum As Int32

        ''' <summary>
        ''' VendorTaxNumber and VendorTaxType are both strings and both are normalized in the
        ''' callbacks.
        ''' </summary>
        <DataMember(Name:="VendorTaxNumber", EmitDefaultValue:=False)>
        <DataField("vendor_taxnum", True)>
        Protected m_VendorTaxNumber As String = String.Empty

        <DataMember(Name:="VendorTaxType", EmitDefaultValue:=False)>
        <DataField("vendor_taxtype", True)>
        Protected m_VendorTaxType As String = String.Empty

        ''' <summary>
        ''' ClaimFirmType and ClaimBusinessType are text descriptions. ClaimBusinessType has no link
        ''' in this class to ClaimPayeeBusinessTypeId.
        ''' </summary>
        <DataMember(Name:="ClaimFirmType", EmitDefaultValue:=False)>
        <DataField("claimfirm_type", True)>
        Protected m_ClaimFirmType As String = String.Empty

        <DataMember(Name:="ClaimBusinessType", EmitDefaultValue:=False)>
        <DataField("claimbusiness_type", True)>
        Protected m_ClaimBusinessType As String = String.Empty

        ''' <summary>
        ''' LoanNumber is declared with the usual String.Empty initializer, but it is missing from
        ''' the callback lists. Unlike most strings, it can therefore be Nothing after
        ''' deserialization when absent from the input.
        ''' </summary>
        <DataMember(Name:="LoanNumber", EmitDefaultValue:=False)>
        <DataField("loan_number", True)>
        Protected m_LoanNumber As String = String.Empty

        ''' <summary>
        ''' InsuredName1 and InsuredName2 are also outside the callback lists. The same
        ''' Nothing-after-deserialization case applies to them.
        ''' </summary>
        <DataMember(Name:="InsuredName1", EmitDefaultValue:=False)>
        <DataField("insured_name1", True)>
        Protected m_InsuredName1 As String = String.Empty

        <DataMember(Name:="InsuredName2", EmitDefaultValue:=False)>
        <DataField("insured_name2", True)>
        Protected m_InsuredName2 As String = String.Empty

        ''' <summary>
        ''' UserCode and LoginName are stored as given and are also absent from the callback lists.
        ''' </summary>
        <DataMember(Name:="UserCode", EmitDefaultValue:=False)>
        <DataField("user_code", True)>
        Protected m_UserCode As String = String.Empty

        <DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        <DataField("login_name", True)>
        Protected m_LoginName As String = String.Empty

        ''' <summary>
        ''' ClaimTransactionSplitNumber's property setter is the only one that calls SetFieldValue2
        ''' instead of SetFieldValue.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionSplitNumber", EmitDefaultValue:=False)>
        <DataField("claimtransactionsplit_num", True)>
        Protected m_ClaimTransactionSplitNumber As Int32

        ''' <summary>
        ''' CompanyId is the last column-mapped field. It is a zero-omitted Int32 like the other
        ''' keys.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        <DataField("company_id", True)>
        Protected m_CompanyId As Int32

        ''' <summary>
        '''     Gets or sets check_id field
        ''' </summary>
        ''' <value>Value of m_CheckId</value>
        Public Property CheckId As Int32
            Get
                ' Each getter returns its backing field as stored. No trimming, defaulting or
                ' formatting happens on read, apart from the lazy Subline and AgencyAddress
                ' getters.
                Return m_CheckId
            End Get
            Set(ByVal value As Int32)
                ' Each scalar setter hands SetFieldValue four things: the backing field itself,
                ' the incoming value, the property name as a literal, and True. The getter is not
                ' used in the process.
                SetFieldValue(Of Int32)(m_CheckId, value, "CheckId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets address_id field
        ''' </summary>
        ''' <value>Value of m_AddressId</value>
        Public Property AddressId As Int32
            Get
                ' AddressId is returned as stored. 0 is what a deserialized instance holds when
                ' the element was omitted.
                Return m_AddressId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_AddressId, value, "AddressId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets name_id field
        ''' </summary>
        ''' <value>Value of m_NameId</value>
        Public Property NameId As Int32
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_NameId, value, "NameId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets name2_id field
        ''' </summary>
        ''' <value>Value of m_Name2Id</value>
        Public Property Name2Id As Int32
            Get
                Return m_Name2Id
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_Name2Id, value, "Name2Id", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets check_description field
        ''' </summary>
        ''' <value>Value of m_CheckDescription</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property CheckDescription As String
            Get
                ' Because of the initializer and OnDeserializedMethod, this getter returns
                ' String.Empty for a blank description on both new and deserialized instances.
                Return m_CheckDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CheckDescription, value, "CheckDescription", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets total_amount field
        ''' </summary>
        ''' <value>Value of m_TotalAmount</value>
        Public Property TotalAmount As Decimal
            Get
                ' Returns the check-level total. It is not recomputed from any item amounts.
                Return m_TotalAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_TotalAmount, value, "TotalAmount", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets policy_eff_date field
        ''' </summary>
        ''' <value>Value of m_PolicyEffectiveDate</value>
        Public Property PolicyEffectiveDate As InsDateTime
            Get
                ' Returns the InsDateTime as stored. Between OnSerializingMethod and
                ' OnSerializedMethod it may be in its nothing state.
                Return m_PolicyEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_PolicyEffectiveDate, value, "PolicyEffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets policy_exp_date field
        ''' </summary>
        ''' <value>Value of m_PolicyExpirationDate</value>
        Public Property PolicyExpirationDate As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_PolicyExpirationDate, value, "PolicyExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets spelled_amount field
        ''' </summary>
        ''' <value>Value of m_SpelledAmount</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property SpelledAmount As String
            Get
                ' Returns the spelled text exactly as stored. It is never regenerated from
                ' TotalAmount.
                Return m_SpelledAmount
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SpelledAmount, value, "SpelledAmount", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets remark field
        ''' </summary>
        ''' <value>Value of m_Remark</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property Remark As String
            Get
                Return m_Remark
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Remark, value, "Remark", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets date_added field
        ''' </summary>
        ''' <value>Value of m_DateAdded</value>
        Public Property DateAdded As InsDateTime
            Get
                Return m_DateAdded
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateAdded, value, "DateAdded", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets house_num field
        ''' </summary>
        ''' <value>Value of m_HouseNum</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property HouseNum As String
            Get
                Return m_HouseNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_HouseNum, value, "HouseNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets apt_num field
        ''' </summary>
        ''' <value>Value of m_AptNum</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property AptNum As String
            Get
                Return m_AptNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AptNum, value, "AptNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets street_name field
        ''' </summary>
        ''' <value>Value of m_StreetName</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property StreetName As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_StreetName, value, "StreetName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets personal_mailbox field
        ''' </summary>
        ''' <value>Value of m_PersonalMailBox</value>
        Public Property PersonalMailBox As String
            Get
                ' May return Nothing. The field has no initializer and no callback replaces
                ' Nothing with String.Empty.
                Return m_PersonalMailBox
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PersonalMailBox, value, "PersonalMailBox", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets in_care_of field
        ''' </summary>
        ''' <value>Value of m_InCareOf</value>
        Public Property InCareOf As String
            Get
                ' Like PersonalMailBox, this getter can return Nothing on a new or deserialized
                ' instance.
                Return m_InCareOf
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_InCareOf, value, "InCareOf", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets city field
        ''' </summary>
        ''' <value>Value of m_City</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property City As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_City, value, "City", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets state field
        ''' </summary>
        ''' <value>Value of m_State</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property State As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_State, value, "State", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets zip field
        ''' </summary>
        ''' <value>Value of m_Zip</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Zip, value, "Zip", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets other field
        ''' </summary>
        ''' <value>Value of m_Other</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property Other As String
            Get
                Return m_Other
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Other, value, "Other", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets rural_address field
        ''' </summary>
        ''' <value>Value of m_RuralAddress</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property RuralAddress As String
            Get
                Return m_RuralAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_RuralAddress, value, "RuralAddress", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets external_customer_account_number field
        ''' </summary>
        ''' <value>Value of m_ExternalCustomerAccountNumber</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property ExternalCustomerAccountNumber As String
            Get
                Return m_ExternalCustomerAccountNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ExternalCustomerAccountNumber, value, "ExternalCustomerAccountNumber", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets display_address field
        ''' </summary>
        ''' <value>Value of m_DisplayAddress</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property DisplayAddress As String
            Get
                ' Returns the stored display text. Edits to the individual address parts do not
                ' change it.
                Return m_DisplayAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_DisplayAddress, value, "DisplayAddress", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets display_name field
        ''' </summary>
        ''' <value>Value of m_DisplayName</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets AgencyDoingBusinessAs field
        ''' </summary>
        ''' <value>Value of m_AgencyDoingBusinessAs</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property AgencyDoingBusinessAs As String
            Get
                Return m_AgencyDoingBusinessAs
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AgencyDoingBusinessAs, value, "AgencyDoingBusinessAs", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets TaxNum field
        ''' </summary>
        ''' <value>Value of m_TaxNum</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property TaxNum As String
            Get
                ' Returns TaxNum as stored. ClaimantTaxNum and VendorTaxNumber are read through
                ' their own properties.
                Return m_TaxNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TaxNum, value, "TaxNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets first_name field
        ''' </summary>
        ''' <value>Value of m_FirstName</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property FirstName As String
            Get
                Return m_FirstName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FirstName, value, "FirstName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets middle_name field
        ''' </summary>
        ''' <value>Value of m_MiddleName</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property MiddleName As String
            Get
                Return m_MiddleName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_MiddleName, value, "MiddleName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets last_name field
        ''' </summary>
        ''' <value>Value of m_LastName</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property LastName As String
            Get
                Return m_LastName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LastName, value, "LastName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets StateName field
        ''' </summary>
        ''' <value>Value of m_StateName</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property StateName As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_StateName, value, "StateName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets checkitem_id field
        ''' </summary>
        ''' <value>Value of m_CheckItemId</value>
        Public Property CheckItemId As Int32
            Get
                ' CheckItemId is returned as stored. 0 after deserialization means the element was
                ' absent or the value was 0.
                Return m_CheckItemId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CheckItemId, value, "CheckItemId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets pay_to field
        ''' </summary>
        ''' <value>Value of m_PayTo</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property PayTo As String
            Get
                Return m_PayTo
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PayTo, value, "PayTo", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets check_date field
        ''' </summary>
        ''' <value>Value of m_CheckDate</value>
        Public Property CheckDate As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_CheckDate, value, "CheckDate", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets check_number field
        ''' </summary>
        ''' <value>Value of m_CheckNumber</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property CheckNumber As String
            Get
                ' Returns the check number text unchanged, leading zeros included.
                Return m_CheckNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets account_number field
        ''' </summary>
        ''' <value>Value of m_AccountNumber</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property AccountNumber As String
            Get
                Return m_AccountNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets routing_number field
        ''' </summary>
        ''' <value>Value of m_RoutingNumber</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property RoutingNumber As String
            Get
                Return m_RoutingNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_RoutingNumber, value, "RoutingNumber", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets pobox field
        ''' </summary>
        ''' <value>Value of m_POBox</value>
        ''' <remarks>If the field has a null value (DbNull) in the data source it is returned as EMPTY STRING "".</remarks>
        Public Property POBox As String
            Get
                Return m_POBox
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_POBox, value, "POBox", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets CheckStatusId field
        ''' </summary>
        ''' <value>Value of m_CheckStatusId</value>
        Public Property CheckStatusId As Int32
            Get
                Return m_CheckStatusId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CheckStatusId, value, "CheckStatusId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets CheckTypeId field
        ''' </summary>
        ''' <value>Value of m_CheckTypeId</value>
        Public Property CheckTypeId As Int32
            Get
                Return m_CheckTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CheckTypeId, value, "CheckTypeId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets BankAccountId field
        ''' </summary>
        ''' <value>Value of m_BankAccountId</value>
        Public Property BankAccountId As Int32
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BankAccountId, value, "BankAccountId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets CompanyStateLobId field
        ''' </summary>
        ''' <value>Value of m_CompanyStateLobId</value>
        Public Property CompanyStateLobId As Int32
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimNumber field
        ''' </summary>
        ''' <value>Value of m_ClaimNumber</value>
        Public Property ClaimNumber As String
            Get
                ' Returns String.Empty for a blank claim number after any trip through the
                ' callbacks.
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets Policy field
        ''' </summary>
        ''' <value>Value of m_Policy</value>
        Public Property Policy As String
            Get
                Return m_Policy
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Policy, value, "Policy", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets AgencyCode field code
        ''' </summary>
        ''' <value>Value of m_AgencyCode</value>
        Public Property AgencyCode As String
            Get
                ' Returns Nothing on a freshly constructed instance with no value assigned. After
                ' serialization or deserialization, the callbacks have replaced a blank value with
                ' String.Empty.
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                ' The setter passes the value through unchanged, so assigning Nothing here is
                ' possible. The next serialization callbacks would then turn it into String.Empty.
                SetFieldValue(Of String)(m_AgencyCode, value, "AgencyCode", True)
            End Set
        End Property


        ''' <summary>
        '''     Gets or sets AgencyDisplayName field
        ''' </summary>
        ''' <value>Value of m_AgencyDisplayName</value>
        Public Property AgencyDisplayName As String
            Get
                Return m_AgencyDisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AgencyDisplayName, value, "AgencyDisplayName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets SuspenseAccountId field
        ''' </summary>
        ''' <value>Value of m_SuspenseAccountId</value>
        Public Property SuspenseAccountId As Int32
            Get
                Return m_SuspenseAccountId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_SuspenseAccountId, value, "SuspenseAccountId", True)
            End Set
        End Property


        ''' <summary>
        '''     Gets or sets AgencyDisplayAddress field
        ''' </summary>
        ''' <value>Value of m_AgencyDisplayAddress</value>
        Public Property AgencyDisplayAddress As String
            Get
                Return m_AgencyDisplayAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AgencyDisplayAddress, value, "AgencyDisplayAddress", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimantDisplayName field
        ''' </summary>
        ''' <value>Value of m_ClaimantDisplayName</value>
        Public Property ClaimantDisplayName As String
            Get
                Return m_ClaimantDisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimantDisplayName, value, "ClaimantDisplayName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimAdjusterDisplayName field
        ''' </summary>
        ''' <value>Value of m_ClaimAdjusterDisplayName</value>
        Public Property ClaimAdjusterDisplayName As String
            Get
                Return m_ClaimAdjusterDisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimAdjusterDisplayName, value, "ClaimAdjusterDisplayName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimAdjusterEmail field
        ''' </summary>
        ''' <value>Value of m_ClaimAdjusterEmail</value>
        Public Property ClaimAdjusterEmail As String
            Get
                Return m_ClaimAdjusterEmail
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimAdjusterEmail, value, "ClaimAdjusterEmail", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimAdjusterWorkPhoneNum field
        ''' </summary>
        ''' <value>Value of m_ClaimAdjusterWorkPhoneNum</value>
        Public Property ClaimAdjusterWorkPhoneNum As String
            Get
                Return m_ClaimAdjusterWorkPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimAdjusterWorkPhoneNum, value, "ClaimAdjusterWorkPhoneNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimAdjusterWorkPhoneExt field
        ''' </summary>
        ''' <value>Value of m_ClaimAdjusterWorkPhoneExt</value>
        Public Property ClaimAdjusterWorkPhoneExt As String
            Get
                Return m_ClaimAdjusterWorkPhoneExt
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimAdjusterWorkPhoneExt, value, "ClaimAdjusterWorkPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimAdjusterCellPhoneNum field
        ''' </summary>
        ''' <value>Value of m_ClaimAdjusterCellPhoneNum</value>
        Public Property ClaimAdjusterCellPhoneNum As String
            Get
                Return m_ClaimAdjusterCellPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimAdjusterCellPhoneNum, value, "ClaimAdjusterCellPhoneNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimAdjusterCellPhoneExt field
        ''' </summary>
        ''' <value>Value of m_ClaimAdjusterCellPhoneExt</value>
        Public Property ClaimAdjusterCellPhoneExt As String
            Get
                Return m_ClaimAdjusterCellPhoneExt
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimAdjusterCellPhoneExt, value, "ClaimAdjusterCellPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimSupervisorDisplayName field
        ''' </summary>
        ''' <value>Value of m_ClaimSupervisorDisplayName</value>
        Public Property ClaimSupervisorDisplayName As String
            Get
                Return m_ClaimSupervisorDisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimSupervisorDisplayName, value, "ClaimSupervisorDisplayName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimSupervisorEmail field
        ''' </summary>
        ''' <value>Value of m_ClaimSupervisorEmail</value>
        Public Property ClaimSupervisorEmail As String
            Get
                Return m_ClaimSupervisorEmail
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimSupervisorEmail, value, "ClaimSupervisorEmail", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimSupervisorWorkPhoneNum field
        ''' </summary>
        ''' <value>Value of m_ClaimSupervisorWorkPhoneNum</value>
        Public Property ClaimSupervisorWorkPhoneNum As String
            Get
                Return m_ClaimSupervisorWorkPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimSupervisorWorkPhoneNum, value, "ClaimSupervisorWorkPhoneNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimSupervisorWorkPhoneExt field
        ''' </summary>
        ''' <value>Value of m_ClaimSupervisorWorkPhoneExt</value>
        Public Property ClaimSupervisorWorkPhoneExt As String
            Get
                Return m_ClaimSupervisorWorkPhoneExt
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimSupervisorWorkPhoneExt, value, "ClaimSupervisorWorkPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimSupervisorCellPhoneNum field
        ''' </summary>
        ''' <value>Value of m_ClaimSupervisorCellPhoneNum</value>
        Public Property ClaimSupervisorCellPhoneNum As String
            Get
                Return m_ClaimSupervisorCellPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimSupervisorCellPhoneNum, value, "ClaimSupervisorCellPhoneNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimSupervisorCellPhoneExt field
        ''' </summary>
        ''' <value>Value of m_ClaimSupervisorCellPhoneExt</value>
        Public Property ClaimSupervisorCellPhoneExt As String
            Get
                Return m_ClaimSupervisorCellPhoneExt
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimSupervisorCellPhoneExt, value, "ClaimSupervisorCellPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimOutsideAdjusterDisplayName field
        ''' </summary>
        ''' <value>Value of m_ClaimOutsideAdjusterDisplayName</value>
        Public Property ClaimOutsideAdjusterDisplayName As String
            Get
                Return m_ClaimOutsideAdjusterDisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimOutsideAdjusterDisplayName, value, "ClaimOutsideAdjusterDisplayName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimOutsideAdjusterEmail field
        ''' </summary>
        ''' <value>Value of m_ClaimOutsideAdjusterEmail</value>
        Public Property ClaimOutsideAdjusterEmail As String
            Get
                Return m_ClaimOutsideAdjusterEmail
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimOutsideAdjusterEmail, value, "ClaimOutsideAdjusterEmail", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimOutsideAdjusterWorkPhoneNum field
        ''' </summary>
        ''' <value>Value of m_ClaimOutsideAdjusterWorkPhoneNum</value>
        Public Property ClaimOutsideAdjusterWorkPhoneNum As String
            Get
                Return m_ClaimOutsideAdjusterWorkPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimOutsideAdjusterWorkPhoneNum, value, "ClaimOutsideAdjusterWorkPhoneNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimOutsideAdjusterWorkPhoneExt field
        ''' </summary>
        ''' <value>Value of m_ClaimOutsideAdjusterWorkPhoneExt</value>
        Public Property ClaimOutsideAdjusterWorkPhoneExt As String
            Get
                Return m_ClaimOutsideAdjusterWorkPhoneExt
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimOutsideAdjusterWorkPhoneExt, value, "ClaimOutsideAdjusterWorkPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimOutsideAdjusterCellPhoneNum field
        ''' </summary>
        ''' <value>Value of m_ClaimOutsideAdjusterCellPhoneNum</value>
        Public Property ClaimOutsideAdjusterCellPhoneNum As String
            Get
                Return m_ClaimOutsideAdjusterCellPhoneNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimOutsideAdjusterCellPhoneNum, value, "ClaimOutsideAdjusterCellPhoneNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimOutsideAdjusterCellPhoneExt field
        ''' </summary>
        ''' <value>Value of m_ClaimOutsideAdjusterCellPhoneExt</value>
        Public Property ClaimOutsideAdjusterCellPhoneExt As String
            Get
                Return m_ClaimOutsideAdjusterCellPhoneExt
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimOutsideAdjusterCellPhoneExt, value, "ClaimOutsideAdjusterCellPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimLossTypeDscr field
        ''' </summary>
        ''' <value>Value of m_ClaimLossTypeDscr</value>
        ''' <remarks>ClaimLossType Description</remarks>
        Public Property ClaimLossTypeDscr As String
            Get
                ' Returns the text stored from the claim_loss_type column.
                Return m_ClaimLossTypeDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimLossTypeDscr, value, "ClaimLossTypeDscr", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets LossDate field
        ''' </summary>
        ''' <value>Value of m_LossDate</value>
        Public Property LossDate As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LossDate, value, "LossDate", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimFeatureCoverageDescription field
        ''' </summary>
        ''' <value>Value of m_ClaimFeatureCoverageDescription</value>
        Public Property ClaimFeatureCoverageDescription As String
            Get
                Return m_ClaimFeatureCoverageDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimFeatureCoverageDescription, value, "ClaimFeatureCoverageDescription", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimFeatureSubExposureDescription field
        ''' </summary>
        ''' <value>Value of m_ClaimFeatureSubExposureDescription</value>
        Public Property ClaimFeatureSubExposureDescription As String
            Get
                Return m_ClaimFeatureSubExposureDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimFeatureSubExposureDescription, value, "ClaimFeatureSubExposureDescription", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimTransactionBenefitStart field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionBenefitStart</value>
        Public Property ClaimTransactionBenefitStart As String
            Get
                ' Returns the raw string. Callers that need a date must parse it themselves.
                Return m_ClaimTransactionBenefitStart
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimTransactionBenefitStart, value, "ClaimTransactionBenefitStart", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimTransactionBenefitEnd field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionBenefitEnd</value>
        Public Property ClaimTransactionBenefitEnd As String
            Get
                Return m_ClaimTransactionBenefitEnd
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimTransactionBenefitEnd, value, "ClaimTransactionBenefitEnd", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimTransactionBenefit field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionBenefit</value>
        Public Property ClaimTransactionBenefit As Boolean
            Get
                ' Returns False both when the stored value is False and when the element was
                ' missing on deserialization.
                Return m_ClaimTransactionBenefit
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_ClaimTransactionBenefit, value, "ClaimTransactionBenefit", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimTransactionMemo field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionMemo</value>
        Public Property ClaimTransactionMemo As String
            Get
                Return m_ClaimTransactionMemo
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimTransactionMemo, value, "ClaimTransactionMemo", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets CheckItemAmount from from the Check Selected view
        ''' </summary>
        ''' <value>Value of m_CheckItemAmount</value>
        Public Property CheckItemAmount As Decimal
            Get
                ' Returns the item amount from the amount column, separate from TotalAmount.
                Return m_CheckItemAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_CheckItemAmount, value, "CheckItemAmount", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets DeductibleAmount from from the Check Selected view
        ''' </summary>
        ''' <value>Value of m_DeductibleAmount</value>
        Public Property DeductibleAmount As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_DeductibleAmount, value, "DeductibleAmount", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimPayType field
        ''' </summary>
        ''' <value>Value of m_ClaimPayTypeId</value>
        Public Property ClaimPayTypeId As Int32
            Get
                Return m_ClaimPayTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ClaimPayTypeId, value, "ClaimPayTypeId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets Reportable YesNo field
        ''' </summary>
        ''' <value>Value of m_Reportable</value>
        Public Property Reportable As Boolean
            Get
                ' Returns the Boolean form of the reportable flag.
                Return m_Reportable
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Reportable, value, "Reportable", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimPayeeBusinessTypeId field
        ''' </summary>
        ''' <value>Value of m_ClaimPayeeBusinessTypeId</value>
        Public Property ClaimPayeeBusinessTypeId As Int32
            Get
                Return m_ClaimPayeeBusinessTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ClaimPayeeBusinessTypeId, value, "ClaimPayeeBusinessTypeId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimPayeeVer field
        ''' </summary>
        ''' <value>Value of m_ClaimPayeeVer</value>
        Public Property ClaimPayeeVer As Int32
            Get
                Return m_ClaimPayeeVer
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ClaimPayeeVer, value, "ClaimPayeeVer", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimPayeeNum field
        ''' </summary>
        ''' <value>Value of m_ClaimPayeeNum</value>
        Public Property ClaimPayeeNum As Int32
            Get
                Return m_ClaimPayeeNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ClaimPayeeNum, value, "ClaimPayeeNum", True)
            End Set
        End Property


        ''' <summary>
        '''     Gets or sets ClaimPayeeSubTypeId field
        ''' </summary>
        ''' <value>Value of m_ClaimPayeeSubTypeId</value>
        Public Property ClaimPayeeSubTypeId As Int32
            Get
                Return m_ClaimPayeeSubTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ClaimPayeeSubTypeId, value, "ClaimPayeeSubTypeId", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets RemitToMemo1 field
        ''' </summary>
        ''' <value>Value of m_RemitToMemo1</value>
        Public Property RemitToMemo1 As String
            Get
                ' Each remit memo line is returned independently. Empty lines are kept in position
                ' as String.Empty.
                Return m_RemitToMemo1
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_RemitToMemo1, value, "RemitToMemo1", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets RemitToMemo2 field
        ''' </summary>
        ''' <value>Value of m_RemitToMemo2</value>
        Public Property RemitToMemo2 As String
            Get
                Return m_RemitToMemo2
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_RemitToMemo2, value, "RemitToMemo2", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets RemitToMemo3 field
        ''' </summary>
        ''' <value>Value of m_RemitToMemo3</value>
        Public Property RemitToMemo3 As String
            Get
                Return m_RemitToMemo3
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_RemitToMemo3, value, "RemitToMemo3", True)
            End Set
        End Property


        ''' <summary>
        '''     Gets or sets ClaimTransactionCategoryId field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionCategoryId</value>
        Public Property ClaimTransactionCategoryId As Int32
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ClaimTransactionCategoryId, value, "ClaimTransactionCategoryId", True)
            End Set
        End Property


        ''' <summary>
        '''     Gets or sets ClaimTransactionTypeId field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionTypeId</value>
        Public Property ClaimTransactionTypeId As Int32
            Get
                Return m_ClaimTransactionTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ClaimTransactionTypeId, value, "ClaimTransactionTypeId", True)
            End Set
        End Property


        ''' <summary>
        '''     Gets or sets ClaimTransactionCategory field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionCategory</value>
        Public Property ClaimTransactionCategory As String
            Get
                Return m_ClaimTransactionCategory
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimTransactionCategory, value, "ClaimTransactionCategory", True)
            End Set
        End Property


        ''' <summary>
        '''     Gets or sets ClaimTransactionType field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionType</value>
        Public Property ClaimTransactionType As String
            Get
                Return m_ClaimTransactionType
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimTransactionType, value, "ClaimTransactionType", True)
            End Set
        End Property


        ''' <summary>
        '''     Gets or sets ClaimantTaxNum field
        ''' </summary>
        ''' <value>Value of m_ClaimantTaxNum</value>
        Public Property ClaimantTaxNum As String
            Get
                Return m_ClaimantTaxNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimantTaxNum, value, "ClaimantTaxNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets TaxCode field -- Statecode GA/ SC
        ''' </summary>
        ''' <value>Value of m_TaxCode</value>
        Public Property TaxCode As String
            Get
                Return m_TaxCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TaxCode, value, "TaxCode", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets TaxCodeName field -- Statename
        ''' </summary>
        ''' <value>Value of m_TaxCodeName</value>
        Public Property TaxCodeName As String
            Get
                Return m_TaxCodeName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TaxCodeName, value, "TaxCodeName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimPayeeLegalName field
        ''' </summary>
        ''' <value>Value of m_ClaimPayeeLegalName</value>
        Public Property ClaimPayeeLegalName As String
            Get
                Return m_ClaimPayeeLegalName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimPayeeLegalName, value, "ClaimPayeeLegalName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimPayeeLegalAddress field
        ''' </summary>
        ''' <value>Value of m_ClaimPayeeLegalAddress</value>
        Public Property ClaimPayeeLegalAddress As String
            Get
                Return m_ClaimPayeeLegalAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimPayeeLegalAddress, value, "ClaimPayeeLegalAddress", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimPayToTheOrderOf field
        ''' </summary>
        ''' <value>Value of m_ClaimPayToTheOrderOf</value>
        Public Property ClaimPayToTheOrderOf As String
            Get
                Return m_ClaimPayToTheOrderOf
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimPayToTheOrderOf, value, "ClaimPayToTheOrderOf", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimantNum field
        ''' </summary>
        ''' <value>Value of m_ClaimantNum</value>
        Public Property ClaimantNum As Integer
            Get
                ' Returns the claimant number. 0 is what a deserialized instance holds when the
                ' value was omitted.
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets FeatureNum field
        ''' </summary>
        ''' <value>Value of m_FeatureNum</value>
        Public Property FeatureNum As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_FeatureNum, value, "FeatureNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets TransactionNum field
        ''' </summary>
        ''' <value>Value of m_TransactionNum</value>
        Public Property TransactionNum As Int32
            Get
                Return m_TransactionNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_TransactionNum, value, "TransactionNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets VendorTaxNumber field
        ''' </summary>
        ''' <value>Value of m_VendorTaxNumber</value>
        Public Property VendorTaxNumber As String
            Get
                Return m_VendorTaxNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_VendorTaxNumber, value, "VendorTaxNumber", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets VendorTaxType field
        ''' </summary>
        ''' <value>Value of m_VendorTaxType</value>
        Public Property VendorTaxType As String
            Get
                Return m_VendorTaxType
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_VendorTaxType, value, "VendorTaxType", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimFirmType field
        ''' </summary>
        ''' <value>Value of m_ClaimFirmType</value>
        Public Property ClaimFirmType As String
            Get
                Return m_ClaimFirmType
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimFirmType, value, "ClaimFirmType", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimBusinessType field
        ''' </summary>
        ''' <value>Value of m_ClaimBusinessType</value>
        Public Property ClaimBusinessType As String
            Get
                Return m_ClaimBusinessType
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ClaimBusinessType, value, "ClaimBusinessType", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets LoanNumber field
        ''' </summary>
        ''' <value>Value of m_LoanNumber</value>
        Public Property LoanNumber As String
            Get
                ' May return Nothing after deserialization, because LoanNumber is not in
                ' OnDeserializedMethod's list.
                Return m_LoanNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LoanNumber, value, "LoanNumber", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets InsuredName1 field
        ''' </summary>
        ''' <value>Value of m_InsuredName1</value>
        Public Property InsuredName1 As String
            Get
                ' May return Nothing after deserialization when the element was absent, because
                ' InsuredName1 is not in the callback lists.
                Return m_InsuredName1
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_InsuredName1, value, "InsuredName1", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets InsuredName2 field
        ''' </summary>
        ''' <value>Value of m_InsuredName2</value>
        Public Property InsuredName2 As String
            Get
                Return m_InsuredName2
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_InsuredName2, value, "InsuredName2", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets UserCode field
        ''' </summary>
        ''' <value>Value of m_UserCode</value>
        Public Property UserCode As String
            Get
                Return m_UserCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_UserCode, value, "UserCode", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets LoginName field
        ''' </summary>
        ''' <value>Value of m_LoginName</value>
        Public Property LoginName As String
            Get
                ' LoginName is not normalized by any callback, so the getter can return Nothing
                ' after deserialization.
                Return m_LoginName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LoginName, value, "LoginName", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets ClaimTransactionSplitNumber field
        ''' </summary>
        ''' <value>Value of m_ClaimTransactionSplitNumber</value>
        Public Property ClaimTransactionSplitNumber As Int32
            Get
                Return m_ClaimTransactionSplitNumber
            End Get
            Set(ByVal value As Int32)
                ' SetFieldValue2 is called here with the same argument shape as SetFieldValue. Any
                ' difference in behaviour comes from that helper, not from this property.
                SetFieldValue2(Of Int32)(m_ClaimTransactionSplitNumber, value, "ClaimTransactionSplitNumber", True)
            End Set
        End Property

        ''' <summary>
        '''     Gets or sets CompanyId field
        ''' </summary>
        ''' <value>Value of m_CompanyId</value>
        Public Property CompanyId As Int32
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Int32)
                ' CompanyId uses the regular SetFieldValue path.
                SetFieldValue(Of Int32)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        ''' <summary>
        ''' AgencyAddress has a DataMember but no DataField attribute, so it travels as a nested
        ''' Address contract. The KnownType attribute on the class also names Address for the
        ''' serializer.
        ''' </summary>
        <DataMember(Name:="AgencyAddress", EmitDefaultValue:=False)>
        Private m_AgencyAddress As Address
        ''' <summary>
        ''' AgencyAddress is read and written through this property, while the serializer reads and
        ''' writes m_AgencyAddress directly. An instance that never reads the property keeps the
        ''' field at Nothing, and EmitDefaultValue:=False then leaves the member out of the output.
        ''' </summary>
        Public Property AgencyAddress As Address
            Get
                ' As with Subline, the getter never returns Nothing, because a placeholder Address
                ' is built on first read.
                If m_AgencyAddress Is Nothing Then
                    m_AgencyAddress = New Address
                    ' ResetIsChanged runs on the new Address before any caller receives it. Like
                    ' the Subline getter, this assignment bypasses SetFieldValue.
                    m_AgencyAddress.ResetIsChanged()
                End If
                ' Returns the same instance on every later read until the setter replaces it.
                Return m_AgencyAddress
            End Get
            Set(ByVal value As Address)
                ' If the value stored here is Nothing, the next read through the getter builds a
                ' fresh empty Address.
                SetFieldValue(Of Address)(m_AgencyAddress, value, "AgencyAddress", True)
            End Set
        End Property

        ''' <summary>
        ''' The Children cache has no DataMember and is marked NonSerialized, so no serializer
        ''' writes it. After deserialization it is Nothing, and the Children getter builds it again
        ''' on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of CheckInfo)
        ''' <summary>
        ''' This field backs the Subline property declared far above, which Visual Basic allows. The
        ''' serializer reads and writes this field directly and does not call the lazy getter, so a
        ''' Subline that was never read is Nothing here and is omitted.
        ''' </summary>
        <DataMember(Name:="Subline", EmitDefaultValue:=False)>
        Private m_Subline As InsCollection(Of GeneralLedgerEntryDetail)

        ''' <summary>
        '''     Children children objects exposed for the diff function and other operations.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The map is built once per instance. It starts from the base class's Children,
                ' then adds two named entries, each with a getter lambda and a setter lambda.
                If m_Children Is Nothing Then
                    ' Passing MyBase.Children into the constructor carries over whatever entries
                    ' the base class exposes. The two Add calls then extend that set.
                    m_Children = New Children(Of CheckInfo)(MyBase.Children)
                    ' The getter lambda reads through the Subline property, so any code that
                    ' invokes it creates an empty collection if none exists. The setter lambda
                    ' assigns through the property and so reaches SetFieldValue.
                    m_Children.Add("Subline", Function(x) x.Subline, Sub(x, y) x.Subline = y)
                    ' The same applies to AgencyAddress: reading through this entry creates the
                    ' placeholder Address, and writing goes through the property setter.
                    m_Children.Add("AgencyAddress", Function(x) x.AgencyAddress,
                        Sub(x, y) x.AgencyAddress = y)
                End If
                ' Returns the cached map, so the lambdas above are created only on the first read.
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before the object is written. Each listed string that is Nothing, empty or
        ''' whitespace-only becomes Nothing, and each listed date whose IsEmpty is true is switched
        ''' with SetToNothing. EmitDefaultValue:=False can then leave the Nothing strings out of the
        ''' output. Example: m_Remark holding three spaces becomes Nothing here and is not written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace also matches strings made only of spaces, tabs or line breaks, so
            ' such text is dropped from the output rather than sent as it is.
            If String.IsNullOrWhiteSpace(m_CheckDescription) Then m_CheckDescription = Nothing
            If String.IsNullOrWhiteSpace(m_SpelledAmount) Then m_SpelledAmount = Nothing
            If String.IsNullOrWhiteSpace(m_Remark) Then m_Remark = Nothing
            If String.IsNullOrWhiteSpace(m_HouseNum) Then m_HouseNum = Nothing
            If String.IsNullOrWhiteSpace(m_AptNum) Then m_AptNum = Nothing
            If String.IsNullOrWhiteSpace(m_StreetName) Then m_StreetName = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayAddress) Then m_DisplayAddress = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_TaxNum) Then m_TaxNum = Nothing
            If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_MiddleName) Then m_MiddleName = Nothing
            If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
            If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing
            If String.IsNullOrWhiteSpace(m_PayTo) Then m_PayTo = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
            If String.IsNullOrWhiteSpace(m_RoutingNumber) Then m_RoutingNumber = Nothing
            If String.IsNullOrWhiteSpace(m_POBox) Then m_POBox = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Policy) Then m_Policy = Nothing
            ' AgencyCode appears in this list even though it has no initializer. A Nothing value
            ' stays Nothing and is simply omitted.
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyDisplayName) Then m_AgencyDisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyDisplayAddress) Then m_AgencyDisplayAddress = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimantDisplayName) Then m_ClaimantDisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimAdjusterDisplayName) Then m_ClaimAdjusterDisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimAdjusterEmail) Then m_ClaimAdjusterEmail = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimAdjusterWorkPhoneNum) Then m_ClaimAdjusterWorkPhoneNum = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimAdjusterWorkPhoneExt) Then m_ClaimAdjusterWorkPhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimAdjusterCellPhoneNum) Then m_ClaimAdjusterCellPhoneNum = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimAdjusterCellPhoneExt) Then m_ClaimAdjusterCellPhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimSupervisorDisplayName) Then m_ClaimSupervisorDisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimSupervisorEmail) Then m_ClaimSupervisorEmail = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimSupervisorWorkPhoneNum) Then m_ClaimSupervisorWorkPhoneNum = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimSupervisorWorkPhoneExt) Then m_ClaimSupervisorWorkPhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimSupervisorCellPhoneNum) Then m_ClaimSupervisorCellPhoneNum = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimSupervisorCellPhoneExt) Then m_ClaimSupervisorCellPhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimOutsideAdjusterDisplayName) Then m_ClaimOutsideAdjusterDisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimOutsideAdjusterEmail) Then m_ClaimOutsideAdjusterEmail = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimOutsideAdjusterWorkPhoneNum) Then m_ClaimOutsideAdjusterWorkPhoneNum = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimOutsideAdjusterWorkPhoneExt) Then m_ClaimOutsideAdjusterWorkPhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimOutsideAdjusterCellPhoneNum) Then m_ClaimOutsideAdjusterCellPhoneNum = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimOutsideAdjusterCellPhoneExt) Then m_ClaimOutsideAdjusterCellPhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimLossTypeDscr) Then m_ClaimLossTypeDscr = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimFeatureCoverageDescription) Then m_ClaimFeatureCoverageDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimFeatureSubExposureDescription) Then m_ClaimFeatureSubExposureDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimTransactionBenefitStart) Then m_ClaimTransactionBenefitStart = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimTransactionBenefitEnd) Then m_ClaimTransactionBenefitEnd = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimTransactionMemo) Then m_ClaimTransactionMemo = Nothing
            If String.IsNullOrWhiteSpace(m_RemitToMemo1) Then m_RemitToMemo1 = Nothing
            If String.IsNullOrWhiteSpace(m_RemitToMemo2) Then m_RemitToMemo2 = Nothing
            If String.IsNullOrWhiteSpace(m_RemitToMemo3) Then m_RemitToMemo3 = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimTransactionCategory) Then m_ClaimTransactionCategory = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimTransactionType) Then m_ClaimTransactionType = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimantTaxNum) Then m_ClaimantTaxNum = Nothing
            If String.IsNullOrWhiteSpace(m_TaxCode) Then m_TaxCode = Nothing
            If String.IsNullOrWhiteSpace(m_TaxCodeName) Then m_TaxCodeName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimPayeeLegalName) Then m_ClaimPayeeLegalName = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimPayeeLegalAddress) Then m_ClaimPayeeLegalAddress = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimPayToTheOrderOf) Then m_ClaimPayToTheOrderOf = Nothing
            If String.IsNullOrWhiteSpace(m_VendorTaxNumber) Then m_VendorTaxNumber = Nothing
            If String.IsNullOrWhiteSpace(m_VendorTaxType) Then m_VendorTaxType = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimFirmType) Then m_ClaimFirmType = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimBusinessType) Then m_ClaimBusinessType = Nothing
            ' Other, RuralAddress and ExternalCustomerAccountNumber come last here although they
            ' are declared among the address fields. Each statement touches only its own field, so
            ' this order does not matter.
            If String.IsNullOrWhiteSpace(m_Other) Then m_Other = Nothing
            If String.IsNullOrWhiteSpace(m_RuralAddress) Then m_RuralAddress = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalCustomerAccountNumber) Then m_ExternalCustomerAccountNumber = Nothing
            ' The five dates are checked through InsDateTime's IsEmpty and changed with
            ' SetToNothing. The string test above is never applied to them.
            If m_PolicyEffectiveDate.IsEmpty Then m_PolicyEffectiveDate.SetToNothing()
            If m_PolicyExpirationDate.IsEmpty Then m_PolicyExpirationDate.SetToNothing()
            If m_DateAdded.IsEmpty Then m_DateAdded.SetToNothing()
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
            ' LossDate is the last of the five dates. All five are listed in the same order in all
            ' three callbacks.
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing finishes and undoes OnSerializingMethod on the live object: Nothing
        ''' becomes String.Empty, and nothing-state dates become empty again. Example: m_Remark
        ''' holding three spaces goes to Nothing before writing and to String.Empty here, so the
        ''' spaces are not restored. If writing fails before this callback runs, the fields keep the
        ''' Nothing values set earlier.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Only Nothing is tested here. A string that was not blank before serialization was
            ' never changed and is left alone.
            If m_CheckDescription Is Nothing Then m_CheckDescription = String.Empty
            If m_SpelledAmount Is Nothing Then m_SpelledAmount = String.Empty
            If m_Remark Is Nothing Then m_Remark = String.Empty
            If m_HouseNum Is Nothing Then m_HouseNum = String.Empty
            If m_AptNum Is Nothing Then m_AptNum = String.Empty
            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_TaxNum Is Nothing Then m_TaxNum = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_PayTo Is Nothing Then m_PayTo = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
            If m_POBox Is Nothing Then m_POBox = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Policy Is Nothing Then m_Policy = String.Empty
            ' AgencyCode is included, so a blank agency code that was Nothing before serializing
            ' ends up as String.Empty afterwards.
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_AgencyDisplayName Is Nothing Then m_AgencyDisplayName = String.Empty
            If m_AgencyDisplayAddress Is Nothing Then m_AgencyDisplayAddress = String.Empty
            If m_ClaimantDisplayName Is Nothing Then m_ClaimantDisplayName = String.Empty
            If m_ClaimAdjusterDisplayName Is Nothing Then m_ClaimAdjusterDisplayName = String.Empty
            If m_ClaimAdjusterEmail Is Nothing Then m_ClaimAdjusterEmail = String.Empty
            If m_ClaimAdjusterWorkPhoneNum Is Nothing Then m_ClaimAdjusterWorkPhoneNum = String.Empty
            If m_ClaimAdjusterWorkPhoneExt Is Nothing Then m_ClaimAdjusterWorkPhoneExt = String.Empty
            If m_ClaimAdjusterCellPhoneNum Is Nothing Then m_ClaimAdjusterCellPhoneNum = String.Empty
            If m_ClaimAdjusterCellPhoneExt Is Nothing Then m_ClaimAdjusterCellPhoneExt = String.Empty
            If m_ClaimSupervisorDisplayName Is Nothing Then m_ClaimSupervisorDisplayName = String.Empty
            If m_ClaimSupervisorEmail Is Nothing Then m_ClaimSupervisorEmail = String.Empty
            If m_ClaimSupervisorWorkPhoneNum Is Nothing Then m_ClaimSupervisorWorkPhoneNum = String.Empty
            If m_ClaimSupervisorWorkPhoneExt Is Nothing Then m_ClaimSupervisorWorkPhoneExt = String.Empty
            If m_ClaimSupervisorCellPhoneNum Is Nothing Then m_ClaimSupervisorCellPhoneNum = String.Empty
            If m_ClaimSupervisorCellPhoneExt Is Nothing Then m_ClaimSupervisorCellPhoneExt = String.Empty
            If m_ClaimOutsideAdjusterDisplayName Is Nothing Then m_ClaimOutsideAdjusterDisplayName = String.Empty
            If m_ClaimOutsideAdjusterEmail Is Nothing Then m_ClaimOutsideAdjusterEmail = String.Empty
            If m_ClaimOutsideAdjusterWorkPhoneNum Is Nothing Then m_ClaimOutsideAdjusterWorkPhoneNum = String.Empty
            If m_ClaimOutsideAdjusterWorkPhoneExt Is Nothing Then m_ClaimOutsideAdjusterWorkPhoneExt = String.Empty
            If m_ClaimOutsideAdjusterCellPhoneNum Is Nothing Then m_ClaimOutsideAdjusterCellPhoneNum = String.Empty
            If m_ClaimOutsideAdjusterCellPhoneExt Is Nothing Then m_ClaimOutsideAdjusterCellPhoneExt = String.Empty
            If m_ClaimLossTypeDscr Is Nothing Then m_ClaimLossTypeDscr = String.Empty
            If m_ClaimFeatureCoverageDescription Is Nothing Then m_ClaimFeatureCoverageDescription = String.Empty
            If m_ClaimFeatureSubExposureDescription Is Nothing Then m_ClaimFeatureSubExposureDescription = String.Empty
            If m_ClaimTransactionBenefitStart Is Nothing Then m_ClaimTransactionBenefitStart = String.Empty
            If m_ClaimTransactionBenefitEnd Is Nothing Then m_ClaimTransactionBenefitEnd = String.Empty
            If m_ClaimTransactionMemo Is Nothing Then m_ClaimTransactionMemo = String.Empty
            If m_RemitToMemo1 Is Nothing Then m_RemitToMemo1 = String.Empty
            If m_RemitToMemo2 Is Nothing Then m_RemitToMemo2 = String.Empty
            If m_RemitToMemo3 Is Nothing Then m_RemitToMemo3 = String.Empty
            If m_ClaimTransactionCategory Is Nothing Then m_ClaimTransactionCategory = String.Empty
            If m_ClaimTransactionType Is Nothing Then m_ClaimTransactionType = String.Empty
            If m_ClaimantTaxNum Is Nothing Then m_ClaimantTaxNum = String.Empty
            If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
            If m_TaxCodeName Is Nothing Then m_TaxCodeName = String.Empty
            If m_ClaimPayeeLegalName Is Nothing Then m_ClaimPayeeLegalName = String.Empty
            If m_ClaimPayeeLegalAddress Is Nothing Then m_ClaimPayeeLegalAddress = String.Empty
            If m_ClaimPayToTheOrderOf Is Nothing Then m_ClaimPayToTheOrderOf = String.Empty
            If m_VendorTaxNumber Is Nothing Then m_VendorTaxNumber = String.Empty
            If m_VendorTaxType Is Nothing Then m_VendorTaxType = String.Empty
            If m_ClaimFirmType Is Nothing Then m_ClaimFirmType = String.Empty
            If m_ClaimBusinessType Is Nothing Then m_ClaimBusinessType = String.Empty
            If m_Other Is Nothing Then m_Other = String.Empty
            If m_RuralAddress Is Nothing Then m_RuralAddress = String.Empty
            If m_ExternalCustomerAccountNumber Is Nothing Then m_ExternalCustomerAccountNumber = String.Empty
            ' Each date that OnSerializingMethod switched to its nothing state is returned to its
            ' empty state with SetToEmpty. The pairing of IsEmpty/SetToNothing with
            ' IsNothing/SetToEmpty must stay symmetrical.
            If m_PolicyEffectiveDate.IsNothing Then m_PolicyEffectiveDate.SetToEmpty()
            If m_PolicyExpirationDate.IsNothing Then m_PolicyExpirationDate.SetToEmpty()
            If m_DateAdded.IsNothing Then m_DateAdded.SetToEmpty()
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            ' This list must match OnSerializingMethod field for field. A string or date added
            ' there but not here would stay Nothing on the live object after each write.
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after a reader has filled the fields. The data-contract serializer does not run
        ''' field initializers, so every string missing from the input is Nothing at this point, and
        ''' this list restores String.Empty. Example: a check written with a blank Remark arrives
        ''' without that element, and Remark reads String.Empty afterwards.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The statements mirror OnSerializedMethod line for line. A string field added to one
            ' of the three lists should be added to the other two.
            If m_CheckDescription Is Nothing Then m_CheckDescription = String.Empty
            If m_SpelledAmount Is Nothing Then m_SpelledAmount = String.Empty
            If m_Remark Is Nothing Then m_Remark = String.Empty
            If m_HouseNum Is Nothing Then m_HouseNum = String.Empty
            If m_AptNum Is Nothing Then m_AptNum = String.Empty
            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_TaxNum Is Nothing Then m_TaxNum = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_PayTo Is Nothing Then m_PayTo = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
            If m_POBox Is Nothing Then m_POBox = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Policy Is Nothing Then m_Policy = String.Empty
            ' This is where a deserialized AgencyCode gets String.Empty instead of Nothing, which
            ' a freshly constructed instance does not get.
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_AgencyDisplayName Is Nothing Then m_AgencyDisplayName = String.Empty
            If m_AgencyDisplayAddress Is Nothing Then m_AgencyDisplayAddress = String.Empty
            If m_ClaimantDisplayName Is Nothing Then m_ClaimantDisplayName = String.Empty
            If m_ClaimAdjusterDisplayName Is Nothing Then m_ClaimAdjusterDisplayName = String.Empty
            If m_ClaimAdjusterEmail Is Nothing Then m_ClaimAdjusterEmail = String.Empty
            If m_ClaimAdjusterWorkPhoneNum Is Nothing Then m_ClaimAdjusterWorkPhoneNum = String.Empty
            If m_ClaimAdjusterWorkPhoneExt Is Nothing Then m_ClaimAdjusterWorkPhoneExt = String.Empty
            If m_ClaimAdjusterCellPhoneNum Is Nothing Then m_ClaimAdjusterCellPhoneNum = String.Empty
            If m_ClaimAdjusterCellPhoneExt Is Nothing Then m_ClaimAdjusterCellPhoneExt = String.Empty
            If m_ClaimSupervisorDisplayName Is Nothing Then m_ClaimSupervisorDisplayName = String.Empty
            If m_ClaimSupervisorEmail Is Nothing Then m_ClaimSupervisorEmail = String.Empty
            If m_ClaimSupervisorWorkPhoneNum Is Nothing Then m_ClaimSupervisorWorkPhoneNum = String.Empty
            If m_ClaimSupervisorWorkPhoneExt Is Nothing Then m_ClaimSupervisorWorkPhoneExt = String.Empty
            If m_ClaimSupervisorCellPhoneNum Is Nothing Then m_ClaimSupervisorCellPhoneNum = String.Empty
            If m_ClaimSupervisorCellPhoneExt Is Nothing Then m_ClaimSupervisorCellPhoneExt = String.Empty
            If m_ClaimOutsideAdjusterDisplayName Is Nothing Then m_ClaimOutsideAdjusterDisplayName = String.Empty
            If m_ClaimOutsideAdjusterEmail Is Nothing Then m_ClaimOutsideAdjusterEmail = String.Empty
            If m_ClaimOutsideAdjusterWorkPhoneNum Is Nothing Then m_ClaimOutsideAdjusterWorkPhoneNum = String.Empty
            If m_ClaimOutsideAdjusterWorkPhoneExt Is Nothing Then m_ClaimOutsideAdjusterWorkPhoneExt = String.Empty
            If m_ClaimOutsideAdjusterCellPhoneNum Is Nothing Then m_ClaimOutsideAdjusterCellPhoneNum = String.Empty
            If m_ClaimOutsideAdjusterCellPhoneExt Is Nothing Then m_ClaimOutsideAdjusterCellPhoneExt = String.Empty
            If m_ClaimLossTypeDscr Is Nothing Then m_ClaimLossTypeDscr = String.Empty
            If m_ClaimFeatureCoverageDescription Is Nothing Then m_ClaimFeatureCoverageDescription = String.Empty
            If m_ClaimFeatureSubExposureDescription Is Nothing Then m_ClaimFeatureSubExposureDescription = String.Empty
            If m_ClaimTransactionBenefitStart Is Nothing Then m_ClaimTransactionBenefitStart = String.Empty
            If m_ClaimTransactionBenefitEnd Is Nothing Then m_ClaimTransactionBenefitEnd = String.Empty
            If m_ClaimTransactionMemo Is Nothing Then m_ClaimTransactionMemo = String.Empty
            If m_RemitToMemo1 Is Nothing Then m_RemitToMemo1 = String.Empty
            If m_RemitToMemo2 Is Nothing Then m_RemitToMemo2 = String.Empty
            If m_RemitToMemo3 Is Nothing Then m_RemitToMemo3 = String.Empty
            If m_ClaimTransactionCategory Is Nothing Then m_ClaimTransactionCategory = String.Empty
            If m_ClaimTransactionType Is Nothing Then m_ClaimTransactionType = String.Empty
            If m_ClaimantTaxNum Is Nothing Then m_ClaimantTaxNum = String.Empty
            If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
            If m_TaxCodeName Is Nothing Then m_TaxCodeName = String.Empty
            If m_ClaimPayeeLegalName Is Nothing Then m_ClaimPayeeLegalName = String.Empty
            If m_ClaimPayeeLegalAddress Is Nothing Then m_ClaimPayeeLegalAddress = String.Empty
            If m_ClaimPayToTheOrderOf Is Nothing Then m_ClaimPayToTheOrderOf = String.Empty
            If m_VendorTaxNumber Is Nothing Then m_VendorTaxNumber = String.Empty
            If m_VendorTaxType Is Nothing Then m_VendorTaxType = String.Empty
            If m_ClaimFirmType Is Nothing Then m_ClaimFirmType = String.Empty
            If m_ClaimBusinessType Is Nothing Then m_ClaimBusinessType = String.Empty
            If m_Other Is Nothing Then m_Other = String.Empty
            If m_RuralAddress Is Nothing Then m_RuralAddress = String.Empty
            ' Strings not named in this list, such as PersonalMailBox, InCareOf,
            ' AgencyDoingBusinessAs, LoanNumber, InsuredName1, InsuredName2, UserCode and
            ' LoginName, keep Nothing here when they were absent from the input.
            If m_ExternalCustomerAccountNumber Is Nothing Then m_ExternalCustomerAccountNumber = String.Empty
            ' The dates are brought from their nothing state to their empty state with SetToEmpty,
            ' the same step OnSerializedMethod takes after writing.
            If m_PolicyEffectiveDate.IsNothing Then m_PolicyEffectiveDate.SetToEmpty()
            If m_PolicyExpirationDate.IsNothing Then m_PolicyExpirationDate.SetToEmpty()
            If m_DateAdded.IsNothing Then m_DateAdded.SetToEmpty()
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
            ' LossDate is the last of the five dates, and after this callback none of the five is
            ' left in its nothing state.
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
        End Sub
    End Class
End Namespace
