Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Claims.DC
    <Serializable()>
    <System.Runtime.Serialization.DataContract(Name:="DCPolicy", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class DCPolicy
        Inherits InsObject

        ''' <summary>
        ''' Wire names come from each DataMember Name, not from the field, so renaming a field keeps
        ''' the contract but changing a Name breaks it for existing callers. That includes the
        ''' lower-case statusCode, message and state. EmitDefaultValue False leaves Nothing, 0,
        ''' False and an enum's zero value out of the output, and a reader then keeps the type's
        ''' default for that member.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="statusCode", EmitDefaultValue:=False)>
        Protected m_StatusCode As String

        ''' <summary>
        ''' Like statusCode, this member carries only a DataMember attribute and no DataField name,
        ''' so it exists on the wire under the lower-case name message but has no DataField mapping
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="message", EmitDefaultValue:=False)>
        Protected m_Message As String

        ''' <summary>
        ''' The DataField name policy_number and the wire name PolicyNumber are set by two
        ''' independent attributes, so changing one leaves the other as it was. A blank value is one
        ''' of those that OnSerializingMethod swaps for Nothing before writing.
        ''' </summary>
        <DataField("policy_number")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' PolicyNumberSuffix is not in the serialization hooks' lists, so a String.Empty suffix is
        ''' still written as an empty element, and a suffix absent from incoming data stays Nothing
        ''' after reading.
        ''' </summary>
        <DataField("policy_number_suffix")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyNumberSuffix", EmitDefaultValue:=False)>
        Protected m_PolicyNumberSuffix As String

        ''' <summary>
        ''' There is no DataField here, unlike PolicyId and VersionId beside it. A value of 0 is
        ''' left out of the output and reads back as 0, so the receiver cannot tell 0 from an absent
        ''' member.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyVersionNumber", EmitDefaultValue:=False)>
        Protected m_PolicyVersionNumber As Integer

        ''' <summary>
        ''' As with every Integer member here, 0 is never written and a reader keeps 0. An unset
        ''' PolicyId therefore arrives as 0 rather than as a missing value.
        ''' </summary>
        <DataField("policy_id")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' The DataField name is policyimage_num while the wire name is PolicyImageNum, so a search
        ''' for one spelling will not find the other.
        ''' </summary>
        <DataField("policyimage_num")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        ''' <summary>
        ''' VersionId and PolicyVersionNumber are separate Integer fields. Only VersionId has a
        ''' DataField name, and no code in this class copies one into the other.
        ''' </summary>
        <DataField("version_id")>
        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer

        ''' <summary>
        ''' The value is held as a plain Integer with no enum or range check, and the setter accepts
        ''' any number.
        ''' </summary>
        <DataField("billmethod_id")>
        <System.Runtime.Serialization.DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
        Protected m_BillMethodId As Integer

        ''' <summary>
        ''' The value is held as a plain Integer, so 0 is both the unset value and the value that is
        ''' dropped from the output.
        ''' </summary>
        <DataField("programtype_id")>
        <System.Runtime.Serialization.DataMember(Name:="ProgramTypeId", EmitDefaultValue:=False)>
        Protected m_ProgramTypeId As Integer

        ''' <summary>
        ''' The value is held as the PolicyStatusCode enum, though the DataField name ends in _id.
        ''' The enum's zero value is never written, and a reader falls back to that same zero value.
        ''' </summary>
        <DataField("policystatuscode_id")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyStatusCode", EmitDefaultValue:=False)>
        Protected m_PolicyStatusCode As PolicyStatusCode

        ''' <summary>
        ''' False is omitted and reads back as False, so only True is ever written for Locked.
        ''' </summary>
        <DataField("locked")>
        <System.Runtime.Serialization.DataMember(Name:="Locked", EmitDefaultValue:=False)>
        Protected m_Locked As Boolean

        ''' <summary>
        ''' Nothing in this class ties this id to Locked. Setting Locked to False leaves
        ''' PolicyReasonLockedId unchanged, and the reverse holds too.
        ''' </summary>
        <DataField("policyreasonlocked_id")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyReasonLockedId", EmitDefaultValue:=False)>
        Protected m_PolicyReasonLockedId As Integer

        ''' <summary>
        ''' Company, CompanyId and CompanyCode are three independent fields. No code here keeps them
        ''' in step, and only Company is blanked to Nothing by the serialization hooks.
        ''' </summary>
        <DataField("company")>
        <System.Runtime.Serialization.DataMember(Name:="Company", EmitDefaultValue:=False)>
        Protected m_Company As String

        ''' <summary>
        ''' The value is an Integer id beside the Company text. A value of 0 is omitted on the wire.
        ''' </summary>
        <DataField("company_id")>
        <System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' The value is held as Enums.State, qualified to avoid a clash with the State property
        ''' name. The enum's zero value is not written.
        ''' </summary>
        <DataField("state")>
        <System.Runtime.Serialization.DataMember(Name:="state", EmitDefaultValue:=False)>
        Protected m_State As Enums.State

        ''' <summary>
        ''' This is a plain Integer. No code here derives it from CompanyStateLobId or checks it
        ''' against that field.
        ''' </summary>
        <DataField("lob_id")>
        <System.Runtime.Serialization.DataMember(Name:="LOBId", EmitDefaultValue:=False)>
        Protected m_LOBId As Integer

        ''' <summary>
        ''' This is a separate Integer that no code here links to CompanyId, State or LOBId.
        ''' </summary>
        <DataField("companystatelob_id")>
        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' The effective and expiration dates are the only InsDateTime fields that the three
        ''' serialization hooks move between the empty and nothing states.
        ''' </summary>
        <DataField("eff_date")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)>
        Protected m_PolicyEffectiveDate As InsDateTime

        ''' <summary>
        ''' This field shares the effective date's handling in all three serialization hooks.
        ''' Nothing in this class compares the two dates.
        ''' </summary>
        <DataField("exp_date")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)>
        Protected m_PolicyExpirationDate As InsDateTime

        ''' <summary>
        ''' Like every Boolean here, only True is written, and a False or absent member reads back
        ''' as False.
        ''' </summary>
        <DataField("is_shell_policy")>
        <System.Runtime.Serialization.DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)>
        Protected m_IsShellPolicy As Boolean

        ''' <summary>
        ''' Its setter assigns directly, as described on PreviousLossIndicator.
        ''' </summary>
        <DataField("previous_loss_indicator")>
        <System.Runtime.Serialization.DataMember(Name:="PreviousLossIndicator", EmitDefaultValue:=False)>
        Protected m_PreviousLossIndicator As Boolean

        ''' <summary>
        ''' The setter assigns directly and skips SetFieldValue, like PreviousLossIndicator.
        ''' </summary>
        <DataField("external_previous_loss_indicator")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalPreviousLossIndicator", EmitDefaultValue:=False)>
        Protected m_ExternalPreviousLossIndicator As Boolean

        ''' <summary>
        ''' This field is in the serialization hooks' lists. Whitespace-only text is dropped when
        ''' written and comes back as String.Empty.
        ''' </summary>
        <DataField("external_customer_account_number")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalCustomerAccountNumber", EmitDefaultValue:=False)>
        Protected m_ExternalCustomerAccountNumber As String

        ''' <summary>
        ''' This field is not in the hooks' lists, unlike its neighbours, so String.Empty is written
        ''' as an empty element and a missing member stays Nothing.
        ''' </summary>
        <DataField("external_client_identifier")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalClientIdentifier", EmitDefaultValue:=False)>
        Protected m_ExternalClientIdentifier As String

        ''' <summary>
        ''' The value is blanked before writing and restored afterwards, as for the other eight
        ''' listed strings.
        ''' </summary>
        <DataField("external_account_type")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalAccountType", EmitDefaultValue:=False)>
        Protected m_ExternalAccountType As String

        ''' <summary>
        ''' This field is in the hook lists, so a whitespace-only underwriter becomes Nothing while
        ''' writing and String.Empty afterwards.
        ''' </summary>
        <DataField("external_underwriter")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalUnderwriter", EmitDefaultValue:=False)>
        Protected m_ExternalUnderwriter As String

        ''' <summary>
        ''' This field is in the hook lists, with the same blank-to-Nothing treatment as its
        ''' neighbours.
        ''' </summary>
        <DataField("external_policy_source")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalPolicySource", EmitDefaultValue:=False)>
        Protected m_ExternalPolicySource As String

        ''' <summary>
        ''' The wire name keeps the External prefix here, unlike the BrokerRepPDSNumber member
        ''' below.
        ''' </summary>
        <DataField("external_agency_pds")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalAgencyPDS", EmitDefaultValue:=False)>
        Protected m_ExternalAgencyPDS As String

        ''' <summary>
        ''' This is the last DataField string handled by the serialization hooks.
        ''' ExternalBookRollIndicator and the fields after it are not in those lists.
        ''' </summary>
        <DataField("external_broker_account")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalBrokerAccount", EmitDefaultValue:=False)>
        Protected m_ExternalBrokerAccount As String

        ''' <summary>
        ''' There is no DataField attribute, yet the field is in all three hook lists. Its setter
        ''' still goes through SetFieldValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ExternalPolicyURL", EmitDefaultValue:=False)>
        Protected m_ExternalPolicyURL As String

        ''' <summary>
        ''' The field is held as a String even though the flags around it are Boolean, and it is not
        ''' in the hook lists, so String.Empty is written as is.
        ''' </summary>
        <DataField("external_book_roll_indicator")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalBookRollIndicator", EmitDefaultValue:=False)>
        Protected m_ExternalBookRollIndicator As String

        ''' <summary>
        ''' The wire name drops the External prefix that the DataField name carries.
        ''' PolicyCarrierVersion, BookRollAccommodation, ExpressLink, SubmitterType and EAIndicator
        ''' follow the same pattern.
        ''' </summary>
        <DataField("external_broker_rep_pds_number")>
        <System.Runtime.Serialization.DataMember(Name:="BrokerRepPDSNumber", EmitDefaultValue:=False)>
        Protected m_BrokerRepPDSNumber As String

        ''' <summary>
        ''' The value is a String, and it is separate from the Integer PolicyVersionNumber and
        ''' VersionId.
        ''' </summary>
        <DataField("external_policy_carrier_version")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyCarrierVersion", EmitDefaultValue:=False)>
        Protected m_PolicyCarrierVersion As String

        ''' <summary>
        ''' The wire name BookRollAccommodation differs from the DataField name
        ''' external_book_roll_accommodation.
        ''' </summary>
        <DataField("external_book_roll_accommodation")>
        <System.Runtime.Serialization.DataMember(Name:="BookRollAccommodation", EmitDefaultValue:=False)>
        Protected m_BookRollAccommodation As String

        ''' <summary>
        ''' The DataField name has an external_ prefix, while the wire name and property are just
        ''' ExpressLink. Only True is written.
        ''' </summary>
        <DataField("external_express_link")>
        <System.Runtime.Serialization.DataMember(Name:="ExpressLink", EmitDefaultValue:=False)>
        Protected m_ExpressLink As Boolean

        ''' <summary>
        ''' SubmitterType is not in the hook lists, so it can be Nothing after deserialization.
        ''' </summary>
        <DataField("external_submitter_type")>
        <System.Runtime.Serialization.DataMember(Name:="SubmitterType", EmitDefaultValue:=False)>
        Protected m_SubmitterType As String

        ''' <summary>
        ''' There is no DataField attribute and no hook handling, so the text is written exactly as
        ''' it is held, including String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DCNoteText", EmitDefaultValue:=False)>
        Protected m_DCNoteText As String

        ''' <summary>
        ''' This flag maps to DataField external_ea under the wire name EAIndicator. Only True is
        ''' emitted.
        ''' </summary>
        <DataField("external_ea")>
        <System.Runtime.Serialization.DataMember(Name:="EAIndicator", EmitDefaultValue:=False)>
        Protected m_EAIndicator As Boolean

        ''' <summary>
        ''' Cancelled and CancelledOnDate name the same DataField, cancelledon_date, so a change to
        ''' that mapping touches both properties.
        ''' </summary>
        <DataField("cancelledon_date")>
        <System.Runtime.Serialization.DataMember(Name:="Cancelled", EmitDefaultValue:=False)>
        Protected m_Cancelled As Boolean

        ''' <summary>
        ''' CancelledOnDate is an InsDateTime but is not switched by the serialization hooks, so
        ''' whatever state it holds is written unchanged.
        ''' </summary>
        <DataField("cancelledon_date")>
        <System.Runtime.Serialization.DataMember(Name:="CancelledOnDate", EmitDefaultValue:=False)>
        Protected m_CancelledOnDate As InsDateTime

        ''' <summary>
        ''' The value is an Enums.TransType kept under DataField transtype_id. The enum's zero value
        ''' is left out of the output.
        ''' </summary>
        <DataField("transtype_id")>
        <System.Runtime.Serialization.DataMember(Name:="TransType", EmitDefaultValue:=False)>
        Protected m_TransType As Enums.TransType

        ''' <summary>
        ''' The declared type is Enums.BaseTransReason, and the zero value is omitted on the wire
        ''' like the other enums.
        ''' </summary>
        <DataField("transreason_id")>
        <System.Runtime.Serialization.DataMember(Name:="TransReason", EmitDefaultValue:=False)>
        Protected m_TransReason As Enums.BaseTransReason

        ''' <summary>
        ''' Serialization reads this field directly, not the Insured1 property. Whether it is
        ''' written therefore depends on whether the property getter has already created an object
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Insured1", EmitDefaultValue:=False)>
        Protected m_Insured1 As ClaimEntity

        ''' <summary>
        ''' The Insured2 getter creates this on first read, so the serialization rule noted on
        ''' Insured1 applies here as well.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Insured2", EmitDefaultValue:=False)>
        Protected m_Insured2 As ClaimEntity

        ''' <summary>
        ''' The Agency getter fills this lazily with a new DCAgency, so an Agency that was only read
        ''' is written as an empty object.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Agency", EmitDefaultValue:=False)>
        Protected m_Agency As DCAgency

        ''' <summary>
        ''' This field is typed ClaimEntity like the insureds and gets the same lazy creation
        ''' through AgencyProducer.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyProducer", EmitDefaultValue:=False)>
        Protected m_AgencyProducer As ClaimEntity

        ''' <summary>
        ''' This field stays Nothing, and is absent from the output, until PolicyCoverage is read or
        ''' set.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyCoverage", EmitDefaultValue:=False)>
        Protected m_PolicyCoverage As DCPolicyCoverage

        ''' <summary>
        ''' This is a plain string outside the hook lists, so String.Empty is written as an empty
        ''' element.
        ''' </summary>
        <DataField("external_producer_state")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalProducerState", EmitDefaultValue:=False)>
        Protected m_ExternalProducerState As String

        ''' <summary>
        ''' ExternalProducerType has no blank handling in the serialization hooks either.
        ''' </summary>
        <DataField("external_producer_type")>
        <System.Runtime.Serialization.DataMember(Name:="ExternalProducerType", EmitDefaultValue:=False)>
        Protected m_ExternalProducerType As String

        ''' <summary>
        ''' No getter creates this field, so it stays Nothing unless assigned and is then omitted
        ''' from the output.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ExternalFloodInfo", EmitDefaultValue:=False)>
        Protected m_ExternalFloodInfo As ClaimControl.ExternalFloodInfo

        ''' <summary>
        ''' Like ExternalFloodInfo, this field is only ever set by assignment or deserialization, so
        ''' a missing member reads back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ExternalData", EmitDefaultValue:=False)>
        Protected m_ExternalData As PolicyImageExternalData

        ''' <summary>
        ''' This Boolean has no DataField name, so only the wire contract and the property reach it.
        ''' Only True is written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IsExternalPackagePolicy", EmitDefaultValue:=False)>
        Protected m_IsExternalPackagePolicy As Boolean

        ''' <summary>
        ''' There is no DataField attribute, and the field is not blanked by the hooks. A
        ''' CompanyCode absent from the input stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CompanyCode", EmitDefaultValue:=False)>
        Protected m_CompanyCode As String

        Public Property StatusCode As String
            Get
                Return m_StatusCode
            End Get
            Set(value As String)
                ' The name argument here is the lower-case wire name statusCode, whereas most
                ' setters pass the property name.
                SetFieldValue(m_StatusCode, value, "statusCode", True)
            End Set
        End Property

        Public Property Message As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                ' As in StatusCode, the lower-case wire name message is passed rather than the
                ' property name.
                SetFieldValue(m_Message, value, "message", True)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                ' The field changes only through SetFieldValue. The serialization hooks later
                ' write m_PolicyNumber directly without this setter.
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property PolicyNumberSuffix As String
            Get
                Return m_PolicyNumberSuffix
            End Get
            Set(value As String)
                ' Assigns the field directly instead of calling SetFieldValue as most setters here
                ' do, so none of SetFieldValue's handling applies to this value.
                m_PolicyNumberSuffix = value
            End Set
        End Property

        Public Property PolicyVersionNumber As Integer
            Get
                Return m_PolicyVersionNumber
            End Get
            Set(value As Integer)
                ' Direct assignment as in PolicyNumberSuffix; SetFieldValue is bypassed.
                m_PolicyVersionNumber = value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' Every Integer setter passes True as the last argument, the same flag used for
                ' strings, enums and dates.
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                ' The value goes through SetFieldValue as for PolicyId. No range check is made on
                ' the number.
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        Public Property BillMethodId As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property

        Public Property ProgramTypeId As Integer
            Get
                Return m_ProgramTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ProgramTypeId, value, "ProgramTypeId", True)
            End Set
        End Property

        Public Property PolicyStatusCode As PolicyStatusCode
            Get
                Return m_PolicyStatusCode
            End Get
            Set(value As PolicyStatusCode)
                SetFieldValue(m_PolicyStatusCode, value, "PolicyStatusCode", True)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return m_Locked
            End Get
            Set(value As Boolean)
                ' Any Boolean is accepted. PolicyReasonLockedId is left as it was.
                SetFieldValue(m_Locked, value, "Locked", True)
            End Set
        End Property

        Public Property PolicyReasonLockedId As Integer
            Get
                Return m_PolicyReasonLockedId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyReasonLockedId, value, "PolicyReasonLockedId", True)
            End Set
        End Property

        Public Property Company As String
            Get
                Return m_Company
            End Get
            Set(value As String)
                ' A whitespace-only Company is stored as given. It is only changed to String.Empty
                ' by a serialize round trip.
                SetFieldValue(m_Company, value, "Company", True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property State As Enums.State
            Get
                Return m_State
            End Get
            Set(value As Enums.State)
                ' The name passed is State with a capital S, while the DataMember name is state,
                ' so the two strings here do not match.
                SetFieldValue(m_State, value, "State", True)
            End Set
        End Property

        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LOBId, value, "LOBId", True)
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property PolicyEffectiveDate As InsDateTime
            Get
                Return m_PolicyEffectiveDate
            End Get
            Set(value As InsDateTime)
                ' No check against PolicyExpirationDate is made here, so any ordering of the two
                ' dates is accepted.
                SetFieldValue(m_PolicyEffectiveDate, value, "PolicyEffectiveDate", True)
            End Set
        End Property

        Public Property PolicyExpirationDate As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(value As InsDateTime)
                ' Like the effective date, this accepts any InsDateTime value, and its empty state
                ' is switched only by the serialization hooks.
                SetFieldValue(m_PolicyExpirationDate, value, "PolicyExpirationDate", True)
            End Set
        End Property

        Public Property IsShellPolicy As Boolean
            Get
                Return m_IsShellPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsShellPolicy, value, "IsShellPolicy", True)
            End Set
        End Property

        Public Property PreviousLossIndicator As Boolean
            Get
                Return m_PreviousLossIndicator
            End Get
            Set(value As Boolean)
                ' Direct assignment; SetFieldValue is bypassed for this flag and for
                ' ExternalPreviousLossIndicator.
                m_PreviousLossIndicator = value
            End Set
        End Property

        Public Property ExternalPreviousLossIndicator As Boolean
            Get
                Return m_ExternalPreviousLossIndicator
            End Get
            Set(value As Boolean)
                m_ExternalPreviousLossIndicator = value
            End Set
        End Property

        Public Property ExternalCustomerAccountNumber As String
            Get
                Return m_ExternalCustomerAccountNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalCustomerAccountNumber, value, "ExternalCustomerAccountNumber", True)
            End Set
        End Property

        Public Property ExternalClientIdentifier As String
            Get
                Return m_ExternalClientIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalClientIdentifier, value, "ExternalClientIdentifier", True)
            End Set
        End Property

        Public Property ExternalAccountType As String
            Get
                Return m_ExternalAccountType
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalAccountType, value, "ExternalAccountType", True)
            End Set
        End Property

        Public Property ExternalUnderwriter As String
            Get
                Return m_ExternalUnderwriter
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalUnderwriter, value, "ExternalUnderwriter", True)
            End Set
        End Property

        Public Property ExternalPolicySource As String
            Get
                Return m_ExternalPolicySource
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalPolicySource, value, "ExternalPolicySource", True)
            End Set
        End Property

        Public Property ExternalAgencyPDS As String
            Get
                Return m_ExternalAgencyPDS
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalAgencyPDS, value, "ExternalAgencyPDS", True)
            End Set
        End Property

        Public Property ExternalBrokerAccount As String
            Get
                Return m_ExternalBrokerAccount
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalBrokerAccount, value, "ExternalBrokerAccount", True)
            End Set
        End Property

        Public Property ExternalPolicyURL As String
            Get
                Return m_ExternalPolicyURL
            End Get
            Set(value As String)
                ' This setter uses SetFieldValue even though the field has no DataField attribute.
                SetFieldValue(m_ExternalPolicyURL, value, "ExternalPolicyURL", True)
            End Set
        End Property

        Public Property ExternalBookRollIndicator As String
            Get
                Return m_ExternalBookRollIndicator
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalBookRollIndicator, value, "ExternalBookRollIndicator", True)
            End Set
        End Property

        Public Property BrokerRepPDSNumber As String
            Get
                Return m_BrokerRepPDSNumber
            End Get
            Set(value As String)
                SetFieldValue(m_BrokerRepPDSNumber, value, "BrokerRepPDSNumber", True)
            End Set
        End Property

        Public Property PolicyCarrierVersion As String
            Get
                Return m_PolicyCarrierVersion
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyCarrierVersion, value, "PolicyCarrierVersion", True)
            End Set
        End Property

        Public Property BookRollAccommodation As String
            Get
                Return m_BookRollAccommodation
            End Get
            Set(value As String)
                SetFieldValue(m_BookRollAccommodation, value, "BookRollAccommodation", True)
            End Set
        End Property

        Public Property ExpressLink As Boolean
            Get
                Return m_ExpressLink
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExpressLink, value, "ExpressLink", True)
            End Set
        End Property

        Public Property SubmitterType As String
            Get
                Return m_SubmitterType
            End Get
            Set(value As String)
                ' SubmitterType can be Nothing, either set here or left by deserialization, since
                ' no hook fills it.
                SetFieldValue(m_SubmitterType, value, "SubmitterType", True)
            End Set
        End Property

        Public Property DCNoteText As String
            Get
                Return m_DCNoteText
            End Get
            Set(value As String)
                SetFieldValue(m_DCNoteText, value, "DCNoteText", True)
            End Set
        End Property

        Public Property EAIndicator As Boolean
            Get
                Return m_EAIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(m_EAIndicator, value, "EAIndicator", True)
            End Set
        End Property

        Public Property Cancelled As Boolean
            Get
                Return m_Cancelled
            End Get
            Set(value As Boolean)
                ' Setting Cancelled does not touch CancelledOnDate, even though both share the
                ' cancelledon_date DataField name.
                SetFieldValue(m_Cancelled, value, "Cancelled", True)
            End Set
        End Property

        Public Property CancelledOnDate As InsDateTime
            Get
                Return m_CancelledOnDate
            End Get
            Set(value As InsDateTime)
                ' CancelledOnDate is set independently of Cancelled. No consistency between the
                ' flag and the date is enforced.
                SetFieldValue(m_CancelledOnDate, value, "CancelledOnDate", True)
            End Set
        End Property

        Public Property TransType As Enums.TransType
            Get
                Return m_TransType
            End Get
            Set(value As Enums.TransType)
                SetFieldValue(m_TransType, value, "TransType", True)
            End Set
        End Property

        Public Property TransReason As Enums.BaseTransReason
            Get
                Return m_TransReason
            End Get
            Set(value As Enums.BaseTransReason)
                SetFieldValue(m_TransReason, value, "TransReason", True)
            End Set
        End Property

        Public Property Insured1 As ClaimEntity
            Get
                ' The getter never returns Nothing. The first read creates an empty ClaimEntity
                ' and calls ResetIsChanged on it before returning it. An Insured1 that nobody read
                ' stays Nothing and is left out of the output, while one that was only read is
                ' written as an empty object.
                If m_Insured1 Is Nothing Then
                    ' The new instance is stored in the field before it is returned, so every
                    ' later read returns this same object and changes made through it stay on the
                    ' policy.
                    m_Insured1 = New ClaimEntity
                    m_Insured1.ResetIsChanged()
                End If

                Return m_Insured1
            End Get
            Set(value As ClaimEntity)
                ' Child objects and collections pass False as the last SetFieldValue argument, and
                ' the scalar properties in this class pass True. Setting Nothing is accepted, and
                ' the next read then builds a fresh empty instance.
                SetFieldValue(m_Insured1, value, "Insured1", False)
            End Set
        End Property

        Public Property Insured2 As ClaimEntity
            Get
                If m_Insured2 Is Nothing Then
                    ' Insured2 follows the same create-on-first-read pattern as Insured1, so it is
                    ' never Nothing when read through the property.
                    m_Insured2 = New ClaimEntity
                    m_Insured2.ResetIsChanged()
                End If

                Return m_Insured2
            End Get
            Set(value As ClaimEntity)
                ' Assigning Nothing clears the field, and the next read of Insured2 replaces it
                ' with a new empty ClaimEntity.
                SetFieldValue(m_Insured2, value, "Insured2", False)
            End Set
        End Property

        ''' <summary>
        ''' This field is declared beside its property instead of with the other fields. Its
        ''' DataMember name alone decides the wire form, so placement does not matter.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AdditionalPolicyholders", EmitDefaultValue:=False)>
        Protected m_AdditionalPolicyholders As InsCollection(Of ClaimEntity)
        ''' <summary>
        ''' AdditionalPolicyholders is not registered in Children, so walking Children never reaches
        ''' or creates this collection.
        ''' </summary>
        Public Property AdditionalPolicyholders As InsCollection(Of ClaimEntity)
            Get
                ' Collections are created on first read like the child objects, but no
                ' ResetIsChanged call is made on the new collection.
                If m_AdditionalPolicyholders Is Nothing Then m_AdditionalPolicyholders = New InsCollection(Of ClaimEntity)

                ' A read that creates the collection leaves an empty, non-Nothing collection,
                ' which is written as an empty element rather than omitted.
                Return m_AdditionalPolicyholders
            End Get
            Set(value As InsCollection(Of ClaimEntity))
                SetFieldValue(m_AdditionalPolicyholders, value, "AdditionalPolicyholders", False)
            End Set
        End Property

        Public Property Agency As DCAgency
            Get
                ' Same lazy creation as Insured1, so reading Agency is enough to make it appear in
                ' serialized output.
                If m_Agency Is Nothing Then
                    ' A first read creates and stores a fresh DCAgency here, and later reads get
                    ' that instance.
                    m_Agency = New DCAgency
                    m_Agency.ResetIsChanged()
                End If

                Return m_Agency
            End Get
            Set(value As DCAgency)
                SetFieldValue(m_Agency, value, "Agency", False)
            End Set
        End Property

        Public Property AgencyProducer As ClaimEntity
            Get
                If m_AgencyProducer Is Nothing Then
                    ' AgencyProducer gets the same lazy ClaimEntity creation as Insured1 and
                    ' Insured2.
                    m_AgencyProducer = New ClaimEntity
                    m_AgencyProducer.ResetIsChanged()
                End If

                Return m_AgencyProducer
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(m_AgencyProducer, value, "AgencyProducer", False)
            End Set
        End Property

        ''' <summary>
        ''' The DataMember is declared next to its property, and the field stays Nothing until the
        ''' getter or setter runs.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DriverApplicants", EmitDefaultValue:=False)>
        Protected m_DriverApplicants As InsCollection(Of DCDriverApplicant)
        Public Property DriverApplicants As InsCollection(Of DCDriverApplicant)
            Get
                ' Once read, the collection exists even if empty, and because only Nothing is left
                ' out, it is then written as an empty element.
                If m_DriverApplicants Is Nothing Then m_DriverApplicants = New InsCollection(Of DCDriverApplicant)

                Return m_DriverApplicants
            End Get
            Set(value As InsCollection(Of DCDriverApplicant))
                SetFieldValue(m_DriverApplicants, value, "DriverApplicants", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Protected m_Vehicles As InsCollection(Of DCVehicle)
        Public Property Vehicles As InsCollection(Of DCVehicle)
            Get
                ' Vehicles is registered in Children, so walking Children creates this collection
                ' if it is still Nothing.
                If m_Vehicles Is Nothing Then m_Vehicles = New InsCollection(Of DCVehicle)

                Return m_Vehicles
            End Get
            Set(value As InsCollection(Of DCVehicle))
                SetFieldValue(m_Vehicles, value, "Vehicles", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Properties", EmitDefaultValue:=False)>
        Protected m_Properties As InsCollection(Of DCProperty)
        Public Property Properties As InsCollection(Of DCProperty)
            Get
                ' Properties is created lazily like Vehicles and is also reached by the Children
                ' walk.
                If m_Properties Is Nothing Then m_Properties = New InsCollection(Of DCProperty)

                Return m_Properties
            End Get
            Set(value As InsCollection(Of DCProperty))
                SetFieldValue(m_Properties, value, "Properties", False)
            End Set
        End Property

        Public Property PolicyCoverage As DCPolicyCoverage
            Get
                ' Same lazy creation as Insured1; PolicyCoverage is never Nothing when read
                ' through this property.
                If m_PolicyCoverage Is Nothing Then
                    ' The new DCPolicyCoverage is stored, so repeated reads return one shared
                    ' instance.
                    m_PolicyCoverage = New DCPolicyCoverage
                    m_PolicyCoverage.ResetIsChanged()
                End If

                Return m_PolicyCoverage
            End Get
            Set(value As DCPolicyCoverage)
                SetFieldValue(m_PolicyCoverage, value, "PolicyCoverage", False)
            End Set
        End Property

        ''' <summary>
        ''' ClaimSummaries is not registered in Children, so a Children walk leaves this field
        ''' Nothing if the property was never read.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimSummaries", EmitDefaultValue:=False)>
        Protected m_ClaimSummaries As InsCollection(Of DCClaimSummary)
        Public Property ClaimSummaries As InsCollection(Of DCClaimSummary)
            Get
                ' Reading ClaimSummaries creates an empty collection with no ResetIsChanged call,
                ' matching the other collections.
                If m_ClaimSummaries Is Nothing Then m_ClaimSummaries = New InsCollection(Of DCClaimSummary)

                Return m_ClaimSummaries
            End Get
            Set(value As InsCollection(Of DCClaimSummary))
                SetFieldValue(m_ClaimSummaries, value, "ClaimSummaries", False)
            End Set
        End Property

        Public Property ExternalProducerState As String
            Get
                Return m_ExternalProducerState
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalProducerState, value, "ExternalProducerState", True)
            End Set
        End Property

        Public Property ExternalProducerType As String
            Get
                Return m_ExternalProducerType
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalProducerType, value, "ExternalProducerType", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the child objects above, ExternalFloodInfo and ExternalData are not created on
        ''' read, so their getters can return Nothing. They also pass True to SetFieldValue and are
        ''' not registered in Children.
        ''' </summary>
        Public Property ExternalFloodInfo As ClaimControl.ExternalFloodInfo
            Get
                ' This getter can return Nothing, so callers must check before using a member of
                ' ExternalFloodInfo.
                Return m_ExternalFloodInfo
            End Get
            Set(value As ClaimControl.ExternalFloodInfo)
                ' True is passed here, as for scalar members, even though the value is an object.
                SetFieldValue(m_ExternalFloodInfo, value, "ExternalFloodInfo", True)
            End Set
        End Property

        Public Property ExternalData As PolicyImageExternalData
            Get
                ' This getter may return Nothing, unlike the lazily created children.
                Return m_ExternalData
            End Get
            Set(value As PolicyImageExternalData)
                SetFieldValue(m_ExternalData, value, "ExternalData", True)
            End Set
        End Property

        Public Property IsExternalPackagePolicy As Boolean
            Get
                Return m_IsExternalPackagePolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsExternalPackagePolicy, value, "IsExternalPackagePolicy", True)
            End Set
        End Property

        Public Property CompanyCode As String
            Get
                Return m_CompanyCode
            End Get
            Set(value As String)
                SetFieldValue(m_CompanyCode, value, "CompanyCode", True)
            End Set
        End Property


        ''' <summary>
        ''' Marked NonSerialized so the registration list is not written. After deserialization it
        ''' is Nothing and gets rebuilt on the next access to Children.
        ''' </summary>
        <[NonSerialized]()>
        Private m_Children As Children(Of DCPolicy)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The list is built only when the cached field is Nothing, which is the case on
                ' first access and after deserialization.
                If m_Children Is Nothing Then
                    ' Built on MyBase.Children so the entries InsObject registers stay in the
                    ' list. The list is built once and the same instance is returned on every
                    ' later access.
                    m_Children = New Children(Of DCPolicy)(MyBase.Children)

                    ' Each getter lambda goes through the property, so walking this list creates
                    ' any child that was still Nothing, with the serialization effect described on
                    ' Insured1. Only these eight are registered; ClaimSummaries and
                    ' AdditionalPolicyholders are not in the list.
                    m_Children.Add(Of ClaimEntity)("Insured1", Function(x) x.Insured1,
                                                        Sub(x, y) x.Insured1 = y)

                    ' Each Add pairs a name that matches the property with a getter and a setter
                    ' lambda. The setter assigns through the property, so SetFieldValue handles it
                    ' with False as the last argument.
                    m_Children.Add(Of ClaimEntity)("Insured2", Function(x) x.Insured2,
                                                            Sub(x, y) x.Insured2 = y)

                    m_Children.Add(Of DCAgency)("Agency", Function(x) x.Agency,
                                                            Sub(x, y) x.Agency = y)

                    m_Children.Add(Of ClaimEntity)("AgencyProducer", Function(x) x.AgencyProducer,
                                                            Sub(x, y) x.AgencyProducer = y)

                    ' The three collections registered here are typed by their full InsCollection
                    ' type, so the getter lambda creates each one if it is missing.
                    m_Children.Add(Of InsCollection(Of DCDriverApplicant))("DriverApplicants", Function(x) x.DriverApplicants,
                                                            Sub(x, y) x.DriverApplicants = y)

                    m_Children.Add(Of InsCollection(Of DCVehicle))("Vehicles", Function(x) x.Vehicles,
                                                            Sub(x, y) x.Vehicles = y)

                    m_Children.Add(Of InsCollection(Of DCProperty))("Properties", Function(x) x.Properties,
                                                            Sub(x, y) x.Properties = y)

                    ' PolicyCoverage is the last of the eight registrations. Anything added after
                    ' it would also need a matching property that creates its value on read if it
                    ' is meant to be created by the walk.
                    m_Children.Add(Of DCPolicyCoverage)("PolicyCoverage", Function(x) x.PolicyCoverage,
                                                            Sub(x, y) x.PolicyCoverage = y)

                End If

                ' The property is typed as the base Children, while the object returned is the
                ' generic Children(Of DCPolicy) that holds these lambdas.
                Return m_Children
            End Get
        End Property

#Region "Serialization Methods"

        ''' <summary>
        ''' Runs just before the object is written. Blank or whitespace-only strings become Nothing
        ''' so that EmitDefaultValue False drops them rather than writing an empty element. Empty
        ''' policy dates are switched with SetToNothing. Only these nine strings and two dates are
        ''' handled. Other strings go out as they are, and an empty string among them is still
        ''' written, because only Nothing counts as the default.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace is True for Nothing, String.Empty and whitespace-only text. For
            ' example, "  " becomes Nothing and is omitted, while " A1 " is kept with its spaces.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Company) Then m_Company = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalCustomerAccountNumber) Then m_ExternalCustomerAccountNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAccountType) Then m_ExternalAccountType = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalUnderwriter) Then m_ExternalUnderwriter = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalPolicySource) Then m_ExternalPolicySource = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAgencyPDS) Then m_ExternalAgencyPDS = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalBrokerAccount) Then m_ExternalBrokerAccount = Nothing
            ' ExternalPolicyURL is the ninth and last string handled. ExternalClientIdentifier and
            ' every string after ExternalBrokerAccount in the field list are written as they are.
            If String.IsNullOrWhiteSpace(m_ExternalPolicyURL) Then m_ExternalPolicyURL = Nothing
            ' IsEmpty and IsNothing are treated as two separate states of InsDateTime. This method
            ' moves the two policy dates from empty to nothing, and both later methods move them
            ' back.
            If m_PolicyEffectiveDate.IsEmpty() Then m_PolicyEffectiveDate.SetToNothing()
            ' Only the two policy dates are checked here, and CancelledOnDate goes out in whatever
            ' state it holds.
            If m_PolicyExpirationDate.IsEmpty() Then m_PolicyExpirationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Undoes OnSerializingMethod on the object that was just written, so callers go on seeing
        ''' String.Empty and empty dates rather than Nothing. Serializing still changes some values:
        ''' a field holding only spaces, say "   ", is String.Empty afterwards rather than the
        ''' original text. Keep this list matched field for field with OnSerializingMethod and
        ''' OnDeserializedMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Any string that OnSerializingMethod set to Nothing is restored as String.Empty, and
            ' a string that was Nothing before serializing also ends up as String.Empty.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Company Is Nothing Then m_Company = String.Empty
            If m_ExternalCustomerAccountNumber Is Nothing Then m_ExternalCustomerAccountNumber = String.Empty
            If m_ExternalAccountType Is Nothing Then m_ExternalAccountType = String.Empty
            If m_ExternalUnderwriter Is Nothing Then m_ExternalUnderwriter = String.Empty
            If m_ExternalPolicySource Is Nothing Then m_ExternalPolicySource = String.Empty
            If m_ExternalAgencyPDS Is Nothing Then m_ExternalAgencyPDS = String.Empty
            If m_ExternalBrokerAccount Is Nothing Then m_ExternalBrokerAccount = String.Empty
            If m_ExternalPolicyURL Is Nothing Then m_ExternalPolicyURL = String.Empty
            ' Dates that were switched to nothing are moved back to empty, and a date that was
            ' already nothing before serializing is also moved to empty.
            If m_PolicyEffectiveDate.IsNothing() Then m_PolicyEffectiveDate.SetToEmpty()
            If m_PolicyExpirationDate.IsNothing() Then m_PolicyExpirationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members left out of the incoming data leave these fields Nothing, because the serializer
        ''' fills fields without running constructors or field initialisers. This step gives
        ''' received objects the same String.Empty and empty dates that OnSerializedMethod restores
        ''' on the sending side. Strings outside this list, such as StatusCode, Message or
        ''' SubmitterType, can still be Nothing after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' A policy number or company that was blank when sent arrives as String.Empty, never
            ' as the original whitespace.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            ' As with PolicyNumber, an omitted Company is read back as String.Empty.
            If m_Company Is Nothing Then m_Company = String.Empty
            If m_ExternalCustomerAccountNumber Is Nothing Then m_ExternalCustomerAccountNumber = String.Empty
            If m_ExternalAccountType Is Nothing Then m_ExternalAccountType = String.Empty
            If m_ExternalUnderwriter Is Nothing Then m_ExternalUnderwriter = String.Empty
            If m_ExternalPolicySource Is Nothing Then m_ExternalPolicySource = String.Empty
            If m_ExternalAgencyPDS Is Nothing Then m_ExternalAgencyPDS = String.Empty
            If m_ExternalBrokerAccount Is Nothing Then m_ExternalBrokerAccount = String.Empty
            ' This is the same list of nine strings as in the two other hooks, in the same order,
            ' so adding a field to one list means adding it to all three.
            If m_ExternalPolicyURL Is Nothing Then m_ExternalPolicyURL = String.Empty
            ' Relies on the sender having switched empty dates to nothing before writing; a date
            ' sent in its empty state is left as received.
            If m_PolicyEffectiveDate.IsNothing() Then m_PolicyEffectiveDate.SetToEmpty()
            ' The expiration date is handled exactly like the effective date: only the nothing
            ' state is changed, and any other value is kept as read.
            If m_PolicyExpirationDate.IsNothing() Then m_PolicyExpirationDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
