Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Insurable

Namespace Objects.Claims.ClaimControl
    <DataContract(Name:="ClaimControl", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ClaimControl", "claimcontrol_id", New String() {"claimcontrol_id"})>
    <Serializable()>
    Partial Public Class ClaimControl
        Inherits InsTableObject

        ''' <summary>
        ''' Each persisted value is an m_ field with a DataMember whose Name is fixed, so renaming a
        ''' field or property does not change the wire contract. Most fields also carry a DataField
        ''' column name, which often differs from the member name. Almost every DataMember sets
        ''' EmitDefaultValue:=False, so 0, False, 0D, Nothing and the default Date are not written.
        ''' A receiver therefore cannot tell a zero from an unset value: ClaimOfficeId = 0 is
        ''' omitted and reads back as 0. Setters pass their property name as text to
        ''' SetFieldValue. The compiler does not check that text, so it must change along
        ''' with any property rename.
        ''' </summary>
        Public Sub New()
            ' VB inserts an implicit MyBase.New() call before this line, so InsTableObject's
            ' parameterless constructor runs first. The assignment writes the field rather than
            ' the property, so building an object makes no SetFieldValue call.
            ' DataContractSerializer skips constructors, so a received object holds String.Empty
            ' here only if the payload carried it. String.Empty is not the Nothing default for
            ' String, so EmitDefaultValue:=False still writes it as an empty element.
            ' PolicyNumberSuffix is in none of the callback lists, so that empty value is neither
            ' blanked before a write nor restored after a read.
            m_PolicyNumberSuffix = String.Empty
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue:=False, an Original of Nothing is not written. When Original is
        ''' set, the whole nested ClaimControl is written, including its own serialization callbacks
        ''' and its own Original. The contract does not set IsReference, so an Original chain that
        ''' reaches an object already being written makes DataContractSerializer throw.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected m_Original As ClaimControl
        Public Property Original() As ClaimControl
            Get
                ' There is no lazy creation here, unlike ClaimControlId and LossLocationAddress.
                ' Original reads Nothing until it is set, and after a round trip in which it was
                ' omitted.
                Return m_Original
            End Get
            Set(value As ClaimControl)
                ' Original is set through SetFieldValue with the text "Original", like the scalar
                ' members. LossLocationAddress, the other object-valued member with a setter,
                ' assigns its field without that call.
                SetFieldValue(m_Original, value, "Original")
            End Set
        End Property

#Region "Properties"

        ''' <summary>
        ''' DataField and DataMember sit on the m_ field, not on the property. Code that reads these
        ''' attributes therefore finds them on the field, and the serializer reads and writes
        ''' m_ClaimControlId directly without passing through the lazy getter below.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As IdValue
        Public Property ClaimControlId() As IdValue
            Get
                ' The getter never returns Nothing. A missing IdValue is created on first read and
                ' stored straight into the field, with no change raised. The serializer reads
                ' m_ClaimControlId, not this property. An id that was never read is therefore
                ' omitted from the payload and arrives as Nothing until the receiver reads it.
                ' claimcontrol_id is the only column listed in the array of the DataTable
                ' attribute on the class.
                If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
                ' The setter accepts Nothing and passes it on. The next read of the property
                ' replaces it with a new IdValue, so ClaimControlId never reads back as Nothing
                ' even right after it is set to Nothing.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        <DataField("claimoffice_id")>
        <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)>
        Protected m_ClaimOfficeId As Integer
        Public Property ClaimOfficeId() As Integer
            Get
                Return m_ClaimOfficeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimOfficeId, value, "ClaimOfficeId")
            End Set
        End Property

        ''' <summary>
        ''' ClaimLnMasterId and ClaimLnImageNum are two separate integers. Nothing here checks one
        ''' against the other, and either one left at 0 is omitted on the wire and reads back as 0.
        ''' </summary>
        <DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Integer
        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId")
            End Set
        End Property

        <DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer
        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum")
            End Set
        End Property

        ''' <summary>
        ''' PackagePartNum is a different member from PackagePartTypeId further down. This one's
        ''' DataField has a single argument, while packageparttype_id passes True as well, and
        ''' setting one leaves the other unchanged.
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer
        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        <DataField("policytype_id")>
        <DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)>
        Protected m_PolicyTypeId As Integer
        Public Property PolicyTypeId() As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyTypeId, value, "PolicyTypeId")
            End Set
        End Property

        <DataField("client_id")>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Protected m_ClientId As Integer
        Public Property ClientId() As Integer
            Get
                Return m_ClientId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClientId, value, "ClientId")
            End Set
        End Property

        ''' <summary>
        ''' The column name external_policysystem_identifier does not match the member name
        ''' ExternalPolicySystemId. This identifier is an Integer, while ExternalClaimIdentifier
        ''' just below is a String.
        ''' </summary>
        <DataField("external_policysystem_identifier")>
        <DataMember(Name:="ExternalPolicySystemId", EmitDefaultValue:=False)>
        Protected m_ExternalPolicySystemId As Integer
        Public Property ExternalPolicySystemId() As Integer
            Get
                Return m_ExternalPolicySystemId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExternalPolicySystemId, value, "ExternalPolicySystemId")
            End Set
        End Property

        ''' <summary>
        ''' This string is not in the callback lists, so it behaves differently from ClaimNumber.
        ''' For example, a sender holding "" writes an empty element and the receiver gets "". A
        ''' sender holding Nothing omits the element, and the receiver keeps Nothing, because
        ''' OnDeserializedMethod does not restore it.
        ''' </summary>
        <DataField("external_claim_identifier")>
        <DataMember(Name:="ExternalClaimIdentifier", EmitDefaultValue:=False)>
        Protected m_ExternalClaimIdentifier As String
        Public Property ExternalClaimIdentifier() As String
            Get
                Return m_ExternalClaimIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalClaimIdentifier, value, "ExternalClaimIdentifier")
            End Set
        End Property

        ''' <summary>
        ''' Like ExternalClaimIdentifier, this string is outside the callback lists. Whitespace is
        ''' written as is, and a Nothing that was omitted stays Nothing after a read.
        ''' </summary>
        <DataField("reinsurance_claim_number")>
        <DataMember(Name:="ReinsuranceClaimNumber", EmitDefaultValue:=False)>
        Protected m_ReinsuranceClaimNumber As String
        Public Property ReinsuranceClaimNumber() As String
            Get
                Return m_ReinsuranceClaimNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ReinsuranceClaimNumber, value, "ReinsuranceClaimNumber")
            End Set
        End Property

        ''' <summary>
        ''' PolicyId and PolicyImageNum are integers kept apart from the PolicyNumber string.
        ''' Setting any one of them leaves the other two unchanged.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property

        ''' <summary>
        ''' AgencyId is the first field here whose DataField passes True as a second argument. The
        ''' catastrophe year, code and description, the policy number and suffix, the company,
        ''' agency and insured names, the policy dates, transtype_id, the external underwriter and
        ''' account fields, the counts, dui_insured, iso_stop_cms_query and the package-part columns
        ''' do the same.
        ''' </summary>
        <DataField("agency_id", True)>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId")
            End Set
        End Property

        ''' <summary>
        ''' LossAddressId, the LossLocation string and the LossLocationAddress object are three
        ''' independent members. Setting the Address object does not change this id, and changing
        ''' this id does not load or clear the Address.
        ''' </summary>
        <DataField("loss_address_id")>
        <DataMember(Name:="LossAddressId", EmitDefaultValue:=False)>
        Protected m_LossAddressId As Integer
        Public Property LossAddressId() As Integer
            Get
                Return m_LossAddressId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LossAddressId, value, "LossAddressId")
            End Set
        End Property

        ''' <summary>
        ''' ClaimReportedById and ClaimReportedByMethodId are set separately. Nothing here requires
        ''' one when the other is set, and a 0 in either is omitted on the wire.
        ''' </summary>
        <DataField("claimreportedby_id")>
        <DataMember(Name:="ClaimReportedById", EmitDefaultValue:=False)>
        Protected m_ClaimReportedById As Integer
        Public Property ClaimReportedById() As Integer
            Get
                Return m_ClaimReportedById
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimReportedById, value, "ClaimReportedById")
            End Set
        End Property

        ''' <summary>
        ''' Only the id carries a single-argument DataField. The year, code and description below
        ''' all pass True, and nothing in this code fills them from the id or clears them when the
        ''' id changes.
        ''' </summary>
        <DataField("claimcatastrophe_id")>
        <DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheId As Integer
        Public Property ClaimCatastropheId() As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimCatastropheId, value, "ClaimCatastropheId")
            End Set
        End Property

        ''' <summary>
        ''' The year is a plain Integer with no range check. A year of 0 is omitted on the wire and
        ''' reads back as 0, the same as an unset year.
        ''' </summary>
        <DataField("claimcatastrophe_year", True)>
        <DataMember(Name:="ClaimCatastropheYear", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheYear As Integer
        Public Property ClaimCatastropheYear() As Integer
            Get
                Return m_ClaimCatastropheYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimCatastropheYear, value, "ClaimCatastropheYear")
            End Set
        End Property

        ''' <summary>
        ''' The catastrophe code and description strings are outside the callback lists.
        ''' Whitespace-only text is written as is, and a Nothing that was omitted arrives as
        ''' Nothing.
        ''' </summary>
        <DataField("claimcatastrophe_code", True)>
        <DataMember(Name:="ClaimCatastropheCode", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheCode As String
        Public Property ClaimCatastropheCode() As String
            Get
                Return m_ClaimCatastropheCode
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimCatastropheCode, value, "ClaimCatastropheCode")
            End Set
        End Property

        <DataField("claimcatastrophe_dscr", True)>
        <DataMember(Name:="ClaimCatastropheDescription", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheDescription As String
        Public Property ClaimCatastropheDescription() As String
            Get
                Return m_ClaimCatastropheDescription
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimCatastropheDescription, value, "ClaimCatastropheDescription")
            End Set
        End Property

        <DataField("claimreportedbymethod_id")>
        <DataMember(Name:="ClaimReportedByMethodId", EmitDefaultValue:=False)>
        Protected m_ClaimReportedByMethodId As Integer
        Public Property ClaimReportedByMethodId() As Integer
            Get
                Return m_ClaimReportedByMethodId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimReportedByMethodId, value, "ClaimReportedByMethodId")
            End Set
        End Property

        <DataField("claim_type_id")>
        <DataMember(Name:="ClaimTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimTypeId As Integer
        Public Property ClaimTypeId() As Integer
            Get
                Return m_ClaimTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTypeId, value, "ClaimTypeId")
            End Set
        End Property

        <DataField("claimseverity_id")>
        <DataMember(Name:="ClaimSeverityId", EmitDefaultValue:=False)>
        Protected m_ClaimSeverityId As Integer
        Public Property ClaimSeverityId() As Integer
            Get
                Return m_ClaimSeverityId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimSeverityId, value, "ClaimSeverityId")
            End Set
        End Property

        ''' <summary>
        ''' The status id is stored on its own. Nothing here sets or clears ClaimCloseReasonId or
        ''' ClaimCloseIssueTypeId when the status changes.
        ''' </summary>
        <DataField("claimcontrolstatus_id")>
        <DataMember(Name:="ClaimControlStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimControlStatusId As Integer
        Public Property ClaimControlStatusId() As Integer
            Get
                Return m_ClaimControlStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlStatusId, value, "ClaimControlStatusId")
            End Set
        End Property

        <DataField("claimlosstype_id")>
        <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLossTypeId As Integer
        Public Property ClaimLossTypeId() As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLossTypeId, value, "ClaimLossTypeId")
            End Set
        End Property

        <DataField("claimfault_id")>
        <DataMember(Name:="ClaimFaultId", EmitDefaultValue:=False)>
        Protected m_ClaimFaultId As Integer
        Public Property ClaimFaultId() As Integer
            Get
                Return m_ClaimFaultId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFaultId, value, "ClaimFaultId")
            End Set
        End Property

        <DataField("claimcontact_id")>
        <DataMember(Name:="ClaimContactId", EmitDefaultValue:=False)>
        Protected m_ClaimContactId As Integer
        Public Property ClaimContactId() As Integer
            Get
                Return m_ClaimContactId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimContactId, value, "ClaimContactId")
            End Set
        End Property

        <DataField("claimpolicedept_id")>
        <DataMember(Name:="ClaimPoliceDeptId", EmitDefaultValue:=False)>
        Protected m_ClaimPoliceDeptId As Integer
        Public Property ClaimPoliceDeptId() As Integer
            Get
                Return m_ClaimPoliceDeptId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPoliceDeptId, value, "ClaimPoliceDeptId")
            End Set
        End Property

        ''' <summary>
        ''' The field has neither DataMember nor DataField, so DataContractSerializer does not write
        ''' it, and a received object holds Nothing here. No code here creates the collection, so a
        ''' caller must test for Nothing before enumerating it.
        ''' </summary>
        Protected m_ClaimCoveragesPrint As InsCollection(Of ClaimCoveragePrint)
        ''' <summary>
        ''' Unlike ClaimControlId and LossLocationAddress, this getter does not create the
        ''' collection on first read, so it can return Nothing. The property itself carries no
        ''' DataMember or DataField attribute.
        ''' </summary>
        Public Property ClaimCoveragesPrint() As InsCollection(Of ClaimCoveragePrint)
            Get
                Return m_ClaimCoveragesPrint
            End Get
            Set(value As InsCollection(Of ClaimCoveragePrint))
                SetFieldValue(m_ClaimCoveragesPrint, value, "ClaimCoveragesPrint")
            End Set
        End Property

        <DataField("claimpoliceofficer_id")>
        <DataMember(Name:="ClaimPoliceOfficerId", EmitDefaultValue:=False)>
        Protected m_ClaimPoliceOfficerId As Integer
        Public Property ClaimPoliceOfficerId() As Integer
            Get
                Return m_ClaimPoliceOfficerId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPoliceOfficerId, value, "ClaimPoliceOfficerId")
            End Set
        End Property

        <DataField("claimfiredept_id")>
        <DataMember(Name:="ClaimFireDeptId", EmitDefaultValue:=False)>
        Protected m_ClaimFireDeptId As Integer
        Public Property ClaimFireDeptId() As Integer
            Get
                Return m_ClaimFireDeptId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFireDeptId, value, "ClaimFireDeptId")
            End Set
        End Property

        ''' <summary>
        ''' The column claimcluedisp_id and the wire name ClaimLossHistoryDispId use different
        ''' words. A search by one name does not turn up the other, and both must be kept as
        ''' written.
        ''' </summary>
        <DataField("claimcluedisp_id")>
        <DataMember(Name:="ClaimLossHistoryDispId", EmitDefaultValue:=False)>
        Protected m_ClaimLossHistoryDispId As Integer
        Public Property ClaimLossHistoryDispId() As Integer
            Get
                Return m_ClaimLossHistoryDispId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLossHistoryDispId, value, "ClaimLossHistoryDispId")
            End Set
        End Property

        ''' <summary>
        ''' ClaimCloseReasonId and ClaimCloseIssueTypeId are independent integers. Setting one
        ''' leaves the other as it was, and a 0 in either is left off the wire.
        ''' </summary>
        <DataField("claimclosereason_id")>
        <DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimCloseReasonId As Integer
        Public Property ClaimCloseReasonId() As Integer
            Get
                Return m_ClaimCloseReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimCloseReasonId, value, "ClaimCloseReasonId")
            End Set
        End Property

        <DataField("claimcloseissuetype_id")>
        <DataMember(Name:="ClaimCloseIssueTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimCloseIssueTypeId As Integer
        Public Property ClaimCloseIssueTypeId() As Integer
            Get
                Return m_ClaimCloseIssueTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimCloseIssueTypeId, value, "ClaimCloseIssueTypeId")
            End Set
        End Property

        ''' <summary>
        ''' ClaimNumber appears in all three callback lists. A blank or whitespace-only number is
        ''' left off the wire, and any Nothing becomes String.Empty after a write or a read.
        ''' </summary>
        <DataField("claim_number")>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber")
            End Set
        End Property

        ''' <summary>
        ''' LossDate is one of the dates swapped between empty and nothing by the callbacks.
        ''' LossDateTimeAdjusted and LossDateTimeuserEntered are not swapped. Nothing here derives
        ''' any of these from the others or from LossTimeGiven.
        ''' </summary>
        <DataField("loss_date")>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Protected m_LossDate As InsDateTime
        Public Property LossDate() As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_LossDate, value, "LossDate")
            End Set
        End Property

        ''' <summary>
        ''' LossLocation is a free-text string in the callback lists. It is stored apart from
        ''' LossAddressId, LossLocationAddress and LastKnownLocation.
        ''' </summary>
        <DataField("loss_location")>
        <DataMember(Name:="LossLocation", EmitDefaultValue:=False)>
        Protected m_LossLocation As String
        Public Property LossLocation() As String
            Get
                Return m_LossLocation
            End Get
            Set(value As String)
                SetFieldValue(m_LossLocation, value, "LossLocation")
            End Set
        End Property

        <DataMember(Name:="LossLocationAddress", EmitDefaultValue:=False)>
        Protected m_LossLocationAddress As Address
        Public Property LossLocationAddress() As Address
            Get
                ' Lazy creation works as for ClaimControlId. Reading this property before
                ' serializing puts a blank Address into the payload, while an unread Nothing is
                ' left out. This member has no DataField attribute.
                If m_LossLocationAddress Is Nothing Then m_LossLocationAddress = New Address
                Return m_LossLocationAddress
            End Get
            Set(value As Address)
                ' DO NOT USE RaiseAndSet as Address is an object.  ClaimControl is not seen as having changed. 
                m_LossLocationAddress = value
            End Set
        End Property

        <DataField("reported_date")>
        <DataMember(Name:="ReportedDate", EmitDefaultValue:=False)>
        Protected m_ReportedDate As InsDateTime
        Public Property ReportedDate() As InsDateTime
            Get
                Return m_ReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReportedDate, value, "ReportedDate")
            End Set
        End Property

        ''' <summary>
        ''' The column is named dscr while the member is Description. The string is in the callback
        ''' lists, so whitespace-only text is omitted on the wire and comes back as String.Empty.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        ''' <summary>
        ''' Added is not set by the constructor or by any setter here. It holds whatever a caller or
        ''' the column mapping puts in it, and an empty value is swapped by the callbacks like the
        ''' other listed dates.
        ''' </summary>
        <DataField("added")>
        <DataMember(Name:="Added", EmitDefaultValue:=False)>
        Protected m_Added As InsDateTime
        Public Property Added() As InsDateTime
            Get
                Return m_Added
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_Added, value, "Added")
            End Set
        End Property

        ''' <summary>
        ''' LastTransactionDate is in the callback lists. Nothing here updates it when other
        ''' properties change, and DaysWithoutActivity is not computed from it.
        ''' </summary>
        <DataField("last_transaction_date")>
        <DataMember(Name:="LastTransactionDate", EmitDefaultValue:=False)>
        Protected m_LastTransactionDate As InsDateTime
        Public Property LastTransactionDate() As InsDateTime
            Get
                Return m_LastTransactionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_LastTransactionDate, value, "LastTransactionDate")
            End Set
        End Property

        <DataField("claimfinancials_num")>
        <DataMember(Name:="ClaimFinancialsNum", EmitDefaultValue:=False)>
        Protected m_ClaimFinancialsNum As Integer
        Public Property ClaimFinancialsNum() As Integer
            Get
                Return m_ClaimFinancialsNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFinancialsNum, value, "ClaimFinancialsNum")
            End Set
        End Property

        ''' <summary>
        ''' LossTimeGiven is a separate Boolean. Setting LossDate does not change it, and False is
        ''' omitted on the wire, so an explicit False and an unset flag both read back False.
        ''' </summary>
        <DataField("losstimegiven")>
        <DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)>
        Protected m_LossTimeGiven As Boolean
        Public Property LossTimeGiven() As Boolean
            Get
                Return m_LossTimeGiven
            End Get
            Set(value As Boolean)
                SetFieldValue(m_LossTimeGiven, value, "LossTimeGiven")
            End Set
        End Property

        <DataField("is_converted")>
        <DataMember(Name:="IsConverted", EmitDefaultValue:=False)>
        Protected m_IsConverted As Boolean
        Public Property IsConverted() As Boolean
            Get
                Return m_IsConverted
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsConverted, value, "IsConverted")
            End Set
        End Property

        ''' <summary>
        ''' The columns officer_badge_no and police_case_no shorten the member names
        ''' OfficerBadgeNumber and PoliceCaseNumber. Both strings are in the callback lists.
        ''' </summary>
        <DataField("officer_badge_no")>
        <DataMember(Name:="OfficerBadgeNumber", EmitDefaultValue:=False)>
        Protected m_OfficerBadgeNumber As String
        Public Property OfficerBadgeNumber() As String
            Get
                Return m_OfficerBadgeNumber
            End Get
            Set(value As String)
                SetFieldValue(m_OfficerBadgeNumber, value, "OfficerBadgeNumber")
            End Set
        End Property

        <DataField("police_case_no")>
        <DataMember(Name:="PoliceCaseNumber", EmitDefaultValue:=False)>
        Protected m_PoliceCaseNumber As String
        Public Property PoliceCaseNumber() As String
            Get
                Return m_PoliceCaseNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PoliceCaseNumber, value, "PoliceCaseNumber")
            End Set
        End Property

        ''' <summary>
        ''' PoliceNotified is independent of ClaimPoliceDeptId, ClaimPoliceOfficerId and
        ''' PoliceCaseNumber. Nothing here sets it when those are filled.
        ''' </summary>
        <DataField("police_notified")>
        <DataMember(Name:="PoliceNotified", EmitDefaultValue:=False)>
        Protected m_PoliceNotified As Boolean
        Public Property PoliceNotified() As Boolean
            Get
                Return m_PoliceNotified
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PoliceNotified, value, "PoliceNotified")
            End Set
        End Property

        <DataField("violation_text")>
        <DataMember(Name:="ViolationText", EmitDefaultValue:=False)>
        Protected m_ViolationText As String
        Public Property ViolationText() As String
            Get
                Return m_ViolationText
            End Get
            Set(value As String)
                SetFieldValue(m_ViolationText, value, "ViolationText")
            End Set
        End Property

        ''' <summary>
        ''' The columns use the prefix xref_ while the members use XReference. Both strings are in
        ''' the callback lists and come back as String.Empty when blank.
        ''' </summary>
        <DataField("xref_claimnumber")>
        <DataMember(Name:="XReferenceClaimNumber", EmitDefaultValue:=False)>
        Protected m_XReferenceClaimNumber As String
        Public Property XReferenceClaimNumber() As String
            Get
                Return m_XReferenceClaimNumber
            End Get
            Set(value As String)
                SetFieldValue(m_XReferenceClaimNumber, value, "XReferenceClaimNumber")
            End Set
        End Property

        <DataField("xref_claimadjuster")>
        <DataMember(Name:="XReferenceClaimAdjuster", EmitDefaultValue:=False)>
        Protected m_XReferenceClaimAdjuster As String
        Public Property XReferenceClaimAdjuster() As String
            Get
                Return m_XReferenceClaimAdjuster
            End Get
            Set(value As String)
                SetFieldValue(m_XReferenceClaimAdjuster, value, "XReferenceClaimAdjuster")
            End Set
        End Property

        ''' <summary>
        ''' The column waive_clue_reporting and the wire name WaiveLossHistoryReporting differ in
        ''' wording, as with ClaimLossHistoryDispId. Renaming either side breaks the match with the
        ''' other.
        ''' </summary>
        <DataField("waive_clue_reporting")>
        <DataMember(Name:="WaiveLossHistoryReporting", EmitDefaultValue:=False)>
        Protected m_WaiveLossHistoryReporting As Boolean
        Public Property WaiveLossHistoryReporting() As Boolean
            Get
                Return m_WaiveLossHistoryReporting
            End Get
            Set(value As Boolean)
                SetFieldValue(m_WaiveLossHistoryReporting, value, "WaiveLossHistoryReporting")
            End Set
        End Property

        ''' <summary>
        ''' ReportedToISO, ReportedToISODate and SubmitToISO are separate members. Setting this flag
        ''' to True does not stamp ReportedToISODate or change SubmitToISO.
        ''' </summary>
        <DataField("reported_to_iso")>
        <DataMember(Name:="ReportedToISO", EmitDefaultValue:=False)>
        Protected m_ReportedToISO As Boolean
        Public Property ReportedToISO() As Boolean
            Get
                Return m_ReportedToISO
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ReportedToISO, value, "ReportedToISO")
            End Set
        End Property

        ''' <summary>
        ''' This date is in the callback lists, so an empty ReportedToISODate is left off the wire.
        ''' The receiver then sets it back to empty in OnDeserializedMethod.
        ''' </summary>
        <DataField("reported_to_iso_date")>
        <DataMember(Name:="ReportedToISODate", EmitDefaultValue:=False)>
        Protected m_ReportedToISODate As InsDateTime
        Public Property ReportedToISODate() As InsDateTime
            Get
                Return m_ReportedToISODate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReportedToISODate, value, "ReportedToISODate")
            End Set
        End Property

        ''' <summary>
        ''' ReportedToNCCIDate has no companion Boolean here. An empty value is swapped to its
        ''' nothing state before the write and back afterwards, like the other listed dates.
        ''' </summary>
        <DataField("reported_to_ncci_date")>
        <DataMember(Name:="ReportedToNCCIDate", EmitDefaultValue:=False)>
        Protected m_ReportedToNCCIDate As InsDateTime
        Public Property ReportedToNCCIDate() As InsDateTime
            Get
                Return m_ReportedToNCCIDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReportedToNCCIDate, value, "ReportedToNCCIDate")
            End Set
        End Property

        <DataField("request_claimsdirector_search")>
        <DataMember(Name:="RequestClaimsDirectorSearch", EmitDefaultValue:=False)>
        Protected m_RequestClaimsDirectorSearch As Boolean
        Public Property RequestClaimsDirectorSearch() As Boolean
            Get
                Return m_RequestClaimsDirectorSearch
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RequestClaimsDirectorSearch, value, "RequestClaimsDirectorSearch")
            End Set
        End Property

        ''' <summary>
        ''' FraudIndicator is a String rather than a Boolean, and it is not in the callback lists.
        ''' An empty indicator is written as an empty element, and an omitted one arrives as
        ''' Nothing.
        ''' </summary>
        <DataField("fraud_indicator")>
        <DataMember(Name:="FraudIndicator", EmitDefaultValue:=False)>
        Protected m_FraudIndicator As String
        Public Property FraudIndicator() As String
            Get
                Return m_FraudIndicator
            End Get
            Set(value As String)
                SetFieldValue(m_FraudIndicator, value, "FraudIndicator")
            End Set
        End Property

        ''' <summary>
        ''' SubmitToISO and ReportedToISO are stored independently, so both can be True or both
        ''' False. Nothing here changes one when the other is set.
        ''' </summary>
        <DataField("submit_to_iso")>
        <DataMember(Name:="SubmitToISO", EmitDefaultValue:=False)>
        Protected m_SubmitToISO As Boolean
        Public Property SubmitToISO() As Boolean
            Get
                Return m_SubmitToISO
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SubmitToISO, value, "SubmitToISO")
            End Set
        End Property

        <DataField("previously_reported")>
        <DataMember(Name:="PreviouslyReported", EmitDefaultValue:=False)>
        Protected m_PreviouslyReported As Boolean
        Public Property PreviouslyReported() As Boolean
            Get
                Return m_PreviouslyReported
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PreviouslyReported, value, "PreviouslyReported")
            End Set
        End Property

        ''' <summary>
        ''' This DataMember leaves out EmitDefaultValue:=False, so ClaimsMade is always written and
        ''' False is sent explicitly rather than omitted.
        ''' </summary>
        <DataField("claims_made")>
        <DataMember(Name:="ClaimsMade")>
        Protected m_ClaimsMade As Boolean
        Public Property ClaimsMade() As Boolean
            Get
                Return m_ClaimsMade
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ClaimsMade, value, "ClaimsMade")
            End Set
        End Property

        ''' <summary>
        ''' PolicyNumber is in the callback lists but PolicyNumberSuffix is not. For example, with
        ''' both set to "", PolicyNumber is omitted and restored to "" on the receiver, while the
        ''' suffix is written as an empty element and arrives as "".
        ''' </summary>
        <DataField("policy_number", True)>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        <DataField("policy_number_suffix", True)>
        <DataMember(Name:="PolicyNumberSuffix", EmitDefaultValue:=False)>
        Protected m_PolicyNumberSuffix As String
        Public Property PolicyNumberSuffix() As String
            Get
                Return m_PolicyNumberSuffix
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumberSuffix, value, "PolicyNumberSuffix")
            End Set
        End Property

        ''' <summary>
        ''' CompanyName, AgencyName and AgencyProducerName all pass True to DataField and are all in
        ''' the callback lists. A blank name is therefore omitted on the wire and read back as
        ''' String.Empty.
        ''' </summary>
        <DataField("company_name", True)>
        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
        Protected m_CompanyName As String
        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(value As String)
                SetFieldValue(m_CompanyName, value, "CompanyName")
            End Set
        End Property

        <DataField("agency_name", True)>
        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)>
        Protected m_AgencyName As String
        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(value As String)
                SetFieldValue(m_AgencyName, value, "AgencyName")
            End Set
        End Property

        <DataField("agencyproducer_name", True)>
        <DataMember(Name:="AgencyProducerName", EmitDefaultValue:=False)>
        Protected m_AgencyProducerName As String
        Public Property AgencyProducerName() As String
            Get
                Return m_AgencyProducerName
            End Get
            Set(value As String)
                SetFieldValue(m_AgencyProducerName, value, "AgencyProducerName")
            End Set
        End Property

        ''' <summary>
        ''' InsuredName1 and InsuredName2 are two plain strings with no rule tying them. Either can
        ''' be blank while the other is set, and both are in the callback lists.
        ''' </summary>
        <DataField("insured_name1", True)>
        <DataMember(Name:="InsuredName1", EmitDefaultValue:=False)>
        Protected m_InsuredName1 As String
        Public Property InsuredName1() As String
            Get
                Return m_InsuredName1
            End Get
            Set(value As String)
                SetFieldValue(m_InsuredName1, value, "InsuredName1")
            End Set
        End Property

        <DataField("insured_name2", True)>
        <DataMember(Name:="InsuredName2", EmitDefaultValue:=False)>
        Protected m_InsuredName2 As String
        Public Property InsuredName2() As String
            Get
                Return m_InsuredName2
            End Get
            Set(value As String)
                SetFieldValue(m_InsuredName2, value, "InsuredName2")
            End Set
        End Property

        ''' <summary>
        ''' The column is_policy_verified maps to the member PolicyVerified without the Is prefix.
        ''' False is omitted on the wire.
        ''' </summary>
        <DataField("is_policy_verified")>
        <DataMember(Name:="PolicyVerified", EmitDefaultValue:=False)>
        Protected m_PolicyVerified As Boolean
        Public Property PolicyVerified() As Boolean
            Get
                Return m_PolicyVerified
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PolicyVerified, value, "PolicyVerified")
            End Set
        End Property

        ''' <summary>
        ''' PreviousClaimNumber is outside the callback lists, unlike ClaimNumber. A Nothing that
        ''' was omitted stays Nothing after a read, so callers comparing it must allow for Nothing.
        ''' </summary>
        <DataField("previous_claim_number")>
        <DataMember(Name:="PreviousClaimNumber", EmitDefaultValue:=False)>
        Protected m_PreviousClaimNumber As String
        Public Property PreviousClaimNumber() As String
            Get
                Return m_PreviousClaimNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PreviousClaimNumber, value, "PreviousClaimNumber")
            End Set
        End Property

        ''' <summary>
        ''' PolicyEffectiveDate and PolicyExpirationDate are plain Date values, not InsDateTime, and
        ''' take no part in the empty/nothing swap. With EmitDefaultValue:=False, a value equal to
        ''' the default Date is left out and comes back as that default.
        ''' </summary>
        <DataField("eff_date", True)>
        <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)>
        Protected m_PolicyEffectiveDate As Date
        Public Property PolicyEffectiveDate() As Date
            Get
                Return m_PolicyEffectiveDate
            End Get
            Set(value As Date)
                SetFieldValue(m_PolicyEffectiveDate, value, "PolicyEffectiveDate")
            End Set
        End Property

        <DataField("exp_date", True)>
        <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)>
        Protected m_PolicyExpirationDate As Date
        Public Property PolicyExpirationDate() As Date
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(m_PolicyExpirationDate, value, "PolicyExpirationDate")
            End Set
        End Property

        ''' <summary>
        ''' The column transtype_id shortens the member name TransactionTypeId. This DataField
        ''' passes True like the other policy columns, and 0 is omitted on the wire.
        ''' </summary>
        <DataField("transtype_id", True)>
        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Protected m_TransactionTypeId As Integer
        Public Property TransactionTypeId() As Integer
            Get
                Return m_TransactionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransactionTypeId, value, "TransactionTypeId")
            End Set
        End Property

        ''' <summary>
        ''' The four external strings from here down are in the callback lists. A blank value is
        ''' omitted on the wire and comes back as String.Empty.
        ''' </summary>
        <DataField("external_underwriter", True)>
        <DataMember(Name:="ExternalUnderwriter", EmitDefaultValue:=False)>
        Protected m_ExternalUnderwriter As String
        Public Property ExternalUnderwriter() As String
            Get
                Return m_ExternalUnderwriter
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalUnderwriter, value, "ExternalUnderwriter")
            End Set
        End Property

        <DataField("external_submission_num", True)>
        <DataMember(Name:="ExternalSubmissionNum", EmitDefaultValue:=False)>
        Protected m_ExternalSubmissionNum As String
        Public Property ExternalSubmissionNum() As String
            Get
                Return m_ExternalSubmissionNum
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalSubmissionNum, value, "ExternalSubmissionNum")
            End Set
        End Property

        <DataField("external_account_type", True)>
        <DataMember(Name:="ExternalAccountType", EmitDefaultValue:=False)>
        Protected m_ExternalAccountType As String
        Public Property ExternalAccountType() As String
            Get
                Return m_ExternalAccountType
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalAccountType, value, "ExternalAccountType")
            End Set
        End Property

        <DataField("external_customer_account_number", True)>
        <DataMember(Name:="ExternalCustomerAccountNumber", EmitDefaultValue:=False)>
        Protected m_ExternalCustomerAccountNumber As String
        Public Property ExternalCustomerAccountNumber() As String
            Get
                Return m_ExternalCustomerAccountNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalCustomerAccountNumber, value, "ExternalCustomerAccountNumber")
            End Set
        End Property

        ''' <summary>
        ''' Among the string properties here, only ExternalPolicyURL has a getter that maps Nothing
        ''' to String.Empty. The others return the field exactly as stored.
        ''' </summary>
        <DataField("external_policy_url", True)>
        <DataMember(Name:="ExternalPolicyURL", EmitDefaultValue:=False)>
        Protected m_ExternalPolicyURL As String
        Public Property ExternalPolicyURL() As String
            Get
                ' The getter maps Nothing to String.Empty, but the field itself can hold Nothing,
                ' for instance between OnSerializingMethod and OnSerializedMethod. The setter
                ' passes the raw value on, Nothing included.
                Return If(m_ExternalPolicyURL Is Nothing, String.Empty, m_ExternalPolicyURL)
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalPolicyURL, value, "ExternalPolicyURL")
            End Set
        End Property

        ''' <summary>
        ''' DestructionDate is one of the swapped dates. Changing it does not set
        ''' DestructionDateChanged; that flag changes only when it is assigned itself.
        ''' </summary>
        <DataField("destruction_date")>
        <DataMember(Name:="DestructionDate", EmitDefaultValue:=False)>
        Protected m_DestructionDate As InsDateTime
        Public Property DestructionDate() As InsDateTime
            Get
                Return m_DestructionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DestructionDate, value, "DestructionDate")
            End Set
        End Property

        ''' <summary>
        ''' DestructionDateChanged, SubroPotentialChanged and DaysWithoutActivity have a DataMember
        ''' but no DataField. They travel in the serialized object without a column name.
        ''' </summary>
        <DataMember(Name:="DestructionDateChanged", EmitDefaultValue:=False)>
        Protected m_DestructionDateChanged As Boolean
        ''' <summary>
        ''' DestructionDate's setter leaves this flag alone, so whatever marks a destruction-date
        ''' change must set it explicitly. False is omitted on the wire.
        ''' </summary>
        Public Property DestructionDateChanged() As Boolean
            Get
                Return m_DestructionDateChanged
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DestructionDateChanged, value, "DestructionDateChanged")
            End Set
        End Property
        ''' <summary>
        ''' No SubroPotential member appears here for this flag to track. It changes only through
        ''' its own setter, and like the other Boolean DataMembers, False is not written.
        ''' </summary>
        <DataMember(Name:="SubroPotentialChanged", EmitDefaultValue:=False)>
        Protected m_SubroPotentialChanged As Boolean
        Public Property SubroPotentialChanged() As Boolean
            Get
                Return m_SubroPotentialChanged
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SubroPotentialChanged, value, "SubroPotentialChanged")
            End Set
        End Property
        ''' <summary>
        ''' IsExternalPolicy, IsShellPolicy and ExternalIsPackagePolicy are independent Booleans.
        ''' Nothing here forbids any combination of them.
        ''' </summary>
        <DataField("is_external_policy")>
        <DataMember(Name:="IsExternalPolicy", EmitDefaultValue:=False)>
        Protected m_IsExternalPolicy As Boolean
        Public Property IsExternalPolicy() As Boolean
            Get
                Return m_IsExternalPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsExternalPolicy, value, "IsExternalPolicy")
            End Set
        End Property

        <DataField("is_shell_policy")>
        <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)>
        Protected m_IsShellPolicy As Boolean
        Public Property IsShellPolicy() As Boolean
            Get
                Return m_IsShellPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsShellPolicy, value, "IsShellPolicy")
            End Set
        End Property

        ''' <summary>
        ''' The column notifycount is much shorter than the member NotifyUnderWriterCount. This
        ''' count and FormsCount go through SetFieldValue, unlike ISOTransmissionCount and DOICount
        ''' below.
        ''' </summary>
        <DataField("notifycount", True)>
        <DataMember(Name:="NotifyUnderWriterCount", EmitDefaultValue:=False)>
        Protected m_NotifyUnderWriterCount As Integer
        Public Property NotifyUnderWriterCount() As Integer
            Get
                Return m_NotifyUnderWriterCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_NotifyUnderWriterCount, value, "NotifyUnderWriterCount")
            End Set
        End Property

        <DataField("formscount", True)>
        <DataMember(Name:="FormsCount", EmitDefaultValue:=False)>
        Protected m_FormsCount As Integer
        Public Property FormsCount() As Integer
            Get
                Return m_FormsCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_FormsCount, value, "FormsCount")
            End Set
        End Property

        <DataField("isotransmissioncount", True)>
        <DataMember(Name:="ISOTransmissionCount", EmitDefaultValue:=False)>
        Private m_ISOTransmissionCount As Integer
        ''' <summary>
        ''' Unlike most setters here, this one assigns its Private field directly, so a new count
        ''' does not go through SetFieldValue. Subclasses cannot reach the field, unlike the
        ''' Protected fields around it.
        ''' </summary>
        Public Property ISOTransmissionCount() As Integer
            Get
                Return m_ISOTransmissionCount
            End Get
            Set(value As Integer)
                ' Any Integer is stored, including negatives. A count of 0 is omitted on the wire
                ' and reads back as 0.
                m_ISOTransmissionCount = value
            End Set
        End Property

        ''' <summary>
        ''' The column text DOICount keeps the same mixed case as the member name, while most
        ''' columns here are lower case. A lookup that compares case-sensitively must match it
        ''' exactly.
        ''' </summary>
        <DataField("DOICount", True)>
        <DataMember(Name:="DOICount", EmitDefaultValue:=False)>
        Private m_DOICount As Integer
        ''' <summary>
        ''' As with the count above, the Private field is assigned directly, with no
        ''' SetFieldValue call.
        ''' </summary>
        Public Property DOICount() As Integer
            Get
                Return m_DOICount
            End Get
            Set(value As Integer)
                m_DOICount = value
            End Set
        End Property
        ''' <summary>
        ''' The version number is a plain Integer. A version of 0 is left off the wire and cannot be
        ''' told apart from an unset version.
        ''' </summary>
        <DataField("external_policy_version_number")>
        <DataMember(Name:="ExternalPolicyVersionNumber", EmitDefaultValue:=False)>
        Protected m_ExternalPolicyVersionNumber As Integer
        Public Property ExternalPolicyVersionNumber() As Integer
            Get
                Return m_ExternalPolicyVersionNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExternalPolicyVersionNumber, value, "ExternalPolicyVersionNumber")
            End Set
        End Property


        ''' <summary>
        ''' The column siu_indicator is longer than the member and wire name SIU. False is omitted
        ''' on the wire.
        ''' </summary>
        <DataField("siu_indicator")>
        <DataMember(Name:="SIU", EmitDefaultValue:=False)>
        Protected m_SIU As Boolean
        Public Property SIU() As Boolean
            Get
                Return m_SIU
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SIU, value, "SIU")
            End Set
        End Property

        <DataField("previous_loss_indicator")>
        <DataMember(Name:="PreviousLossIndicator", EmitDefaultValue:=False)>
        Protected m_PreviousLossIndicator As Boolean
        Public Property PreviousLossIndicator() As Boolean
            Get
                Return m_PreviousLossIndicator
            End Get
            Set(value As Boolean)
                ' The setter writes the field directly rather than through SetFieldValue,
                ' although the field is Protected and carries DataField and DataMember like its
                ' neighbours.
                m_PreviousLossIndicator = value
            End Set
        End Property

        ''' <summary>
        ''' ProcessMedicalBill is a plain flag. Nothing here sets it from HasRelatedTreatments or
        ''' any other member.
        ''' </summary>
        <DataField("process_medical_bill")>
        <DataMember(Name:="ProcessMedicalBill", EmitDefaultValue:=False)>
        Protected m_ProcessMedicalBill As Boolean
        Public Property ProcessMedicalBill() As Boolean
            Get
                Return m_ProcessMedicalBill
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ProcessMedicalBill, value, "ProcessMedicalBill")
            End Set
        End Property

        ''' <summary>
        ''' The column text claimLiabilitydecisiontype_id mixes upper and lower case, unlike
        ''' claimliabilitydecision_added_date below. Each column string must be kept exactly as
        ''' written.
        ''' </summary>
        <DataField("claimLiabilitydecisiontype_id")>
        <DataMember(Name:="ClaimLiabilityDecisionTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLiabilityDecisionTypeId As Integer
        Public Property ClaimLiabilityDecisionTypeId() As Integer
            Get
                Return m_ClaimLiabilityDecisionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLiabilityDecisionTypeId, value, "ClaimLiabilityDecisionTypeId")
            End Set
        End Property

        <DataField("ClaimLiabilityDecision_percentage")>
        <DataMember(Name:="ClaimLiabilityDecisionPercentage", EmitDefaultValue:=False)>
        Protected m_ClaimLiabilityDecisionPercentage As Decimal
        ''' <summary>
        ''' The setter does no range check, so any Decimal is stored as given, including negatives.
        ''' A value of 0 is left out of the payload.
        ''' </summary>
        Public Property ClaimLiabilityDecisionPercentage() As Decimal
            Get
                Return m_ClaimLiabilityDecisionPercentage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimLiabilityDecisionPercentage, value, "ClaimLiabilityDecisionPercentage")
            End Set
        End Property

        ''' <summary>
        ''' This InsDateTime is not in any callback list. No empty/nothing swap is applied to it
        ''' before a write or after a read, unlike LossDate.
        ''' </summary>
        <DataField("claimliabilitydecision_added_date")>
        <DataMember(Name:="ClaimLiabilityDecisionAddedDate", EmitDefaultValue:=False)>
        Protected m_ClaimLiabilityDecisionAddedDate As InsDateTime
        Public Property ClaimLiabilityDecisionAddedDate() As InsDateTime
            Get
                Return m_ClaimLiabilityDecisionAddedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ClaimLiabilityDecisionAddedDate, value, "ClaimLiabilityDecisionAddedDate")
            End Set
        End Property

        ''' <summary>
        ''' The decision user id, type id, percentage and added date are stored separately. Nothing
        ''' here fills the user or the date when the type is set.
        ''' </summary>
        <DataField("claimliabilitydecision_user_id")>
        <DataMember(Name:="ClaimLiabilityDecisionUserId", EmitDefaultValue:=False)>
        Protected m_ClaimLiabilityDecisionUserId As Integer
        Public Property ClaimLiabilityDecisionUserId() As Integer
            Get
                Return m_ClaimLiabilityDecisionUserId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLiabilityDecisionUserId, value, "ClaimLiabilityDecisionUserId")
            End Set
        End Property
        ''' <summary>
        ''' This auto-property has no DataMember and no DataField, so it is not part of the data
        ''' contract and reads False after a DataContractSerializer round trip. Its setter does not
        ''' go through SetFieldValue.
        ''' </summary>
        Public Property IsClaimSeverityChangedToRequireReportToReinsurance As Boolean
        ''' <summary>
        ''' HasPublicAdjuster is independent of every other member, and False is omitted on the
        ''' wire.
        ''' </summary>
        <DataField("has_public_adjuster")>
        <DataMember(Name:="HasPublicAdjuster", EmitDefaultValue:=False)>
        Protected m_HasPublicAdjuster As Boolean
        Public Property HasPublicAdjuster() As Boolean
            Get
                Return m_HasPublicAdjuster
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasPublicAdjuster, value, "HasPublicAdjuster")
            End Set
        End Property

        ''' <summary>
        ''' SingleVehicleLoss and HitAndRunLoss are set separately. Both may be True at once, since
        ''' nothing here forbids it.
        ''' </summary>
        <DataField("single_vehicle_loss")>
        <DataMember(Name:="SingleVehicleLoss", EmitDefaultValue:=False)>
        Protected m_SingleVehicleLoss As Boolean
        Public Property SingleVehicleLoss() As Boolean
            Get
                Return m_SingleVehicleLoss
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SingleVehicleLoss, value, "SingleVehicleLoss")
            End Set
        End Property

        <DataField("hit_and_run_loss")>
        <DataMember(Name:="HitAndRunLoss", EmitDefaultValue:=False)>
        Protected m_HitAndRunLoss As Boolean
        Public Property HitAndRunLoss() As Boolean
            Get
                Return m_HitAndRunLoss
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HitAndRunLoss, value, "HitAndRunLoss")
            End Set
        End Property


        ''' <summary>
        ''' ClaimLossDescriptionTypeId is an integer apart from the Description string. Changing one
        ''' leaves the other unchanged.
        ''' </summary>
        <DataField("claimlossdescriptiontype_id")>
        <DataMember(Name:="ClaimLossDescriptionTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLossDescriptionTypeId As Integer
        Public Property ClaimLossDescriptionTypeId() As Integer
            Get
                Return m_ClaimLossDescriptionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLossDescriptionTypeId, value, "ClaimLossDescriptionTypeId")
            End Set
        End Property

        ''' <summary>
        ''' The denial reason id, user id, remarks and date are not tied together in this code.
        ''' Setting a reason neither stamps ClaimDenialDate nor records ClaimDenialUsersId.
        ''' </summary>
        <DataField("claimdenialreason_id")>
        <DataMember(Name:="ClaimDenialReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimDenialReasonId As Integer
        Public Property ClaimDenialReasonId() As Integer
            Get
                Return m_ClaimDenialReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimDenialReasonId, value, "ClaimDenialReasonId")
            End Set
        End Property

        <DataField("claimdenialusers_id")>
        <DataMember(Name:="ClaimDenialUsersId", EmitDefaultValue:=False)>
        Protected m_ClaimDenialUsersId As Integer
        Public Property ClaimDenialUsersId() As Integer
            Get
                Return m_ClaimDenialUsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimDenialUsersId, value, "ClaimDenialUsersId")
            End Set
        End Property

        ''' <summary>
        ''' ClaimDenialReasonRemarks is the first entry in each callback list. Whitespace-only
        ''' remarks are therefore omitted on the wire and read back as String.Empty.
        ''' </summary>
        <DataField("claimdenialreason_remarks")>
        <DataMember(Name:="ClaimDenialReasonRemarks", EmitDefaultValue:=False)>
        Protected m_ClaimDenialReasonRemarks As String
        Public Property ClaimDenialReasonRemarks() As String
            Get
                Return m_ClaimDenialReasonRemarks
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimDenialReasonRemarks, value, "ClaimDenialReasonRemarks")
            End Set
        End Property

        ''' <summary>
        ''' ClaimDenialDate is in the callback lists, so an empty denial date is swapped to its
        ''' nothing state around each write and back to empty after each read.
        ''' </summary>
        <DataField("claimdenial_date")>
        <DataMember(Name:="ClaimDenialDate", EmitDefaultValue:=False)>
        Protected m_ClaimDenialDate As InsDateTime
        Public Property ClaimDenialDate() As InsDateTime
            Get
                Return m_ClaimDenialDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ClaimDenialDate, value, "ClaimDenialDate")
            End Set
        End Property

        <DataField("is_clinic_notified")>
        <DataMember(Name:="IsClinicNotified", EmitDefaultValue:=False)>
        Protected m_IsClinicNotified As Boolean
        Public Property IsClinicNotified() As Boolean
            Get
                Return m_IsClinicNotified
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsClinicNotified, value, "IsClinicNotified")
            End Set
        End Property

        ''' <summary>
        ''' LastKnownLocation is a separate string from LossLocation and is in the callback lists. A
        ''' blank value comes back as String.Empty.
        ''' </summary>
        <DataField("last_known_location")>
        <DataMember(Name:="LastKnownLocation", EmitDefaultValue:=False)>
        Protected m_LastKnownLocation As String
        Public Property LastKnownLocation() As String
            Get
                Return m_LastKnownLocation
            End Get
            Set(value As String)
                SetFieldValue(m_LastKnownLocation, value, "LastKnownLocation")
            End Set
        End Property

        <DataField("claim_amount_requested")>
        <DataMember(Name:="ClaimAmountRequested", EmitDefaultValue:=False)>
        Protected m_ClaimAmountRequested As Decimal
        ''' <summary>
        ''' A requested amount of 0 is omitted on the wire, so a zero amount and an unset amount
        ''' look the same to a receiver.
        ''' </summary>
        Public Property ClaimAmountRequested() As Decimal
            Get
                Return m_ClaimAmountRequested
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimAmountRequested, value, "ClaimAmountRequested")
            End Set
        End Property

        ''' <summary>
        ''' Setting HasRelatedTreatments to False does not clear RelatedTreatmentDscr. The
        ''' description keeps its text until it is set itself.
        ''' </summary>
        <DataField("has_related_treatments")>
        <DataMember(Name:="HasRelatedTreatments", EmitDefaultValue:=False)>
        Protected m_HasRelatedTreatments As Boolean
        Public Property HasRelatedTreatments() As Boolean
            Get
                Return m_HasRelatedTreatments
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasRelatedTreatments, value, "HasRelatedTreatments")
            End Set
        End Property

        <DataField("related_treatment_dscr")>
        <DataMember(Name:="RelatedTreatmentDscr", EmitDefaultValue:=False)>
        Protected m_RelatedTreatmentDscr As String
        Public Property RelatedTreatmentDscr() As String
            Get
                Return m_RelatedTreatmentDscr
            End Get
            Set(value As String)
                SetFieldValue(m_RelatedTreatmentDscr, value, "RelatedTreatmentDscr")
            End Set
        End Property

        ''' <summary>
        ''' HasOtherInsurance and OtherInsuranceDscr are independent in the same way. Turning the
        ''' flag off leaves the description as stored.
        ''' </summary>
        <DataField("has_other_insurance")>
        <DataMember(Name:="HasOtherInsurance", EmitDefaultValue:=False)>
        Protected m_HasOtherInsurance As Boolean
        Public Property HasOtherInsurance() As Boolean
            Get
                Return m_HasOtherInsurance
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasOtherInsurance, value, "HasOtherInsurance")
            End Set
        End Property

        <DataField("other_insurance_dscr")>
        <DataMember(Name:="OtherInsuranceDscr", EmitDefaultValue:=False)>
        Protected m_OtherInsuranceDscr As String
        Public Property OtherInsuranceDscr() As String
            Get
                Return m_OtherInsuranceDscr
            End Get
            Set(value As String)
                SetFieldValue(m_OtherInsuranceDscr, value, "OtherInsuranceDscr")
            End Set
        End Property

        ''' <summary>
        ''' IsVacationPlanned and IsVacationCancelled are separate flags. Both can be True, and a
        ''' cancellation does not reset the planned flag.
        ''' </summary>
        <DataField("is_vacation_planned")>
        <DataMember(Name:="IsVacationPlanned", EmitDefaultValue:=False)>
        Protected m_IsVacationPlanned As Boolean
        Public Property IsVacationPlanned() As Boolean
            Get
                Return m_IsVacationPlanned
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsVacationPlanned, value, "IsVacationPlanned")
            End Set
        End Property

        <DataField("is_vacation_cancelled")>
        <DataMember(Name:="IsVacationCancelled", EmitDefaultValue:=False)>
        Protected m_IsVacationCancelled As Boolean
        Public Property IsVacationCancelled() As Boolean
            Get
                Return m_IsVacationCancelled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsVacationCancelled, value, "IsVacationCancelled")
            End Set
        End Property

        ''' <summary>
        ''' IsEuthanizedVetAdvice is not cleared when IsEuthanized is set to False. Each flag holds
        ''' only what it was last set to.
        ''' </summary>
        <DataField("is_euthanized")>
        <DataMember(Name:="IsEuthanized", EmitDefaultValue:=False)>
        Protected m_IsEuthanized As Boolean
        Public Property IsEuthanized() As Boolean
            Get
                Return m_IsEuthanized
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsEuthanized, value, "IsEuthanized")
            End Set
        End Property

        <DataField("is_euthanized_vet_advice")>
        <DataMember(Name:="IsEuthanizedVetAdvice", EmitDefaultValue:=False)>
        Protected m_IsEuthanizedVetAdvice As Boolean
        Public Property IsEuthanizedVetAdvice() As Boolean
            Get
                Return m_IsEuthanizedVetAdvice
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsEuthanizedVetAdvice, value, "IsEuthanizedVetAdvice")
            End Set
        End Property

        ''' <summary>
        ''' No check here compares HospitalAdmittanceDate with HospitalDischargeDate. A discharge
        ''' earlier than admittance is stored as given, and both dates are in the callback lists.
        ''' </summary>
        <DataField("hospital_admittance_date")>
        <DataMember(Name:="HospitalAdmittanceDate", EmitDefaultValue:=False)>
        Protected m_HospitalAdmittanceDate As InsDateTime
        Public Property HospitalAdmittanceDate() As InsDateTime
            Get
                Return m_HospitalAdmittanceDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_HospitalAdmittanceDate, value, "HospitalAdmittanceDate")
            End Set
        End Property

        <DataField("hospital_discharge_date")>
        <DataMember(Name:="HospitalDischargeDate", EmitDefaultValue:=False)>
        Protected m_HospitalDischargeDate As InsDateTime
        Public Property HospitalDischargeDate() As InsDateTime
            Get
                Return m_HospitalDischargeDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_HospitalDischargeDate, value, "HospitalDischargeDate")
            End Set
        End Property

        <DataField("hospital_duration_days")>
        <DataMember(Name:="HospitalDurationDays", EmitDefaultValue:=False)>
        Protected m_HospitalDurationDays As Integer
        ''' <summary>
        ''' Nothing in this class derives this count from HospitalAdmittanceDate and
        ''' HospitalDischargeDate. Setting either date leaves the count as it was.
        ''' </summary>
        Public Property HospitalDurationDays() As Integer
            Get
                Return m_HospitalDurationDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_HospitalDurationDays, value, "HospitalDurationDays")
            End Set
        End Property

        ''' <summary>
        ''' The column text Illness_start_date starts with a capital letter, unlike the lower-case
        ''' columns around it. The date is in the callback lists.
        ''' </summary>
        <DataField("Illness_start_date")>
        <DataMember(Name:="IllnessStartDate", EmitDefaultValue:=False)>
        Protected m_IllnessStartDate As InsDateTime
        Public Property IllnessStartDate() As InsDateTime
            Get
                Return m_IllnessStartDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_IllnessStartDate, value, "IllnessStartDate")
            End Set
        End Property


        <DataField("ccr1_yesno_id")>
        <DataMember(Name:="CCR1Indicator", EmitDefaultValue:=False)>
        Protected m_CCR1Indicator As Integer
        ''' <summary>
        ''' This indicator is an Integer, not a Boolean like the flags around it. A value of 0 is
        ''' left out of the payload and reads back as 0.
        ''' </summary>
        Public Property CCR1Indicator() As Integer
            Get
                Return m_CCR1Indicator
            End Get
            Set(value As Integer)
                SetFieldValue(m_CCR1Indicator, value, "CCR1Indicator")
            End Set
        End Property

        ''' <summary>
        ''' CCR2Indicator is an Integer like CCR1Indicator. A value of 0 is left off the wire and
        ''' reads back as 0.
        ''' </summary>
        <DataField("ccr2_yesno_id")>
        <DataMember(Name:="CCR2Indicator", EmitDefaultValue:=False)>
        Protected m_CCR2Indicator As Integer
        Public Property CCR2Indicator() As Integer
            Get
                Return m_CCR2Indicator
            End Get
            Set(value As Integer)
                SetFieldValue(m_CCR2Indicator, value, "CCR2Indicator")
            End Set
        End Property


        ''' <summary>
        ''' OnHold is a plain flag. Nothing here blocks other setters while it is True.
        ''' </summary>
        <DataField("on_hold")>
        <DataMember(Name:="OnHold", EmitDefaultValue:=False)>
        Protected m_OnHold As Boolean
        Public Property OnHold() As Boolean
            Get
                Return m_OnHold
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OnHold, value, "OnHold")
            End Set
        End Property

        ''' <summary>
        ''' DUIInsured maps to the column insured_has_dui. DUIInsuredChanged below maps to a
        ''' different column, and setting one does not change the other.
        ''' </summary>
        <DataField("insured_has_dui")>
        <DataMember(Name:="DUIInsured", EmitDefaultValue:=False)>
        Protected m_DUIInsured As Boolean
        Public Property DUIInsured() As Boolean
            Get
                Return m_DUIInsured
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DUIInsured, value, "DUIInsured")
            End Set
        End Property


        ''' <summary>
        ''' The field is spelled m_DUIInsuredChangedd. The DataMember Name fixes the wire name as
        ''' DUIInsuredChanged whatever the field is called. Its column, dui_insured, is not the
        ''' insured_has_dui column used by DUIInsured.
        ''' </summary>
        <DataField("dui_insured", True)>
        <DataMember(Name:="DUIInsuredChanged", EmitDefaultValue:=False)>
        Protected m_DUIInsuredChangedd As Boolean
        Public Property DUIInsuredChanged() As Boolean
            Get
                Return m_DUIInsuredChangedd
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DUIInsuredChangedd, value, "DUIInsuredChanged")
            End Set
        End Property


        ''' <summary>
        ''' ISOStopCMSQuery passes True to DataField. It is independent of ReportedToISO and
        ''' SubmitToISO.
        ''' </summary>
        <DataField("iso_stop_cms_query", True)>
        <DataMember(Name:="ISOStopCMSQuery", EmitDefaultValue:=False)>
        Protected m_ISOStopCMSQuery As Boolean
        Public Property ISOStopCMSQuery() As Boolean
            Get
                Return m_ISOStopCMSQuery
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ISOStopCMSQuery, value, "ISOStopCMSQuery")
            End Set
        End Property

        ''' <summary>
        ''' LossDateTimeAdjusted is an InsDateTime outside the callback lists, so it gets no
        ''' empty/nothing swap. Nothing here computes it from LossDate or from the offsets.
        ''' </summary>
        <DataField("loss_datetime_adjusted")>
        <DataMember(Name:="LossDateTimeAdjusted", EmitDefaultValue:=False)>
        Protected m_LossDateTimeAdjusted As InsDateTime
        Public Property LossDateTimeAdjusted() As InsDateTime
            Get
                Return m_LossDateTimeAdjusted
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_LossDateTimeAdjusted, value, "LossDateTimeAdjusted")
            End Set
        End Property

        ''' <summary>
        ''' Offsets are Decimals stored as given. An offset of 0 is omitted on the wire and reads
        ''' back as 0, the same as an unset offset, and nothing here applies it to
        ''' LossDateTimeAdjusted.
        ''' </summary>
        <DataField("loss_datetime_adjusted_offset")>
        <DataMember(Name:="LossDateTimeAdjustedOffSet", EmitDefaultValue:=False)>
        Protected m_LossDateTimeAdjustedOffSet As Decimal
        Public Property LossDateTimeAdjustedOffSet() As Decimal
            Get
                Return m_LossDateTimeAdjustedOffSet
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LossDateTimeAdjustedOffSet, value, "LossDateTimeAdjustedOffSet")
            End Set
        End Property


        ''' <summary>
        ''' The member and wire name LossDateTimeuserEntered has a lower-case u, while the offset
        ''' below uses LossDateTimeUserEnteredOffSet with a capital U. DataContract names are
        ''' case-sensitive XML names, so each must be used exactly as written.
        ''' </summary>
        <DataField("loss_datetime_user_entered")>
        <DataMember(Name:="LossDateTimeuserEntered", EmitDefaultValue:=False)>
        Protected m_LossDateTimeuserEntered As InsDateTime
        Public Property LossDateTimeuserEntered() As InsDateTime
            Get
                Return m_LossDateTimeuserEntered
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_LossDateTimeuserEntered, value, "LossDateTimeuserEntered")
            End Set
        End Property
        <DataField("loss_datetime_user_entered_offset")>
        <DataMember(Name:="LossDateTimeUserEnteredOffSet", EmitDefaultValue:=False)>
        Protected m_LossDateTimeUserEnteredOffSet As Decimal
        Public Property LossDateTimeUserEnteredOffSet() As Decimal
            Get
                Return m_LossDateTimeUserEnteredOffSet
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LossDateTimeUserEnteredOffSet, value, "LossDateTimeUserEnteredOffSet")
            End Set
        End Property

        ''' <summary>
        ''' The column loss_datetime_offset has no "system" in it, although the member and wire name
        ''' is LossDateTimeSystemOffSet. Nothing here combines it with the other two offsets.
        ''' </summary>
        <DataField("loss_datetime_offset")>
        <DataMember(Name:="LossDateTimeSystemOffSet", EmitDefaultValue:=False)>
        Protected m_LossDateTimeSystemOffSet As Decimal
        Public Property LossDateTimeSystemOffSet() As Decimal
            Get
                Return m_LossDateTimeSystemOffSet
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LossDateTimeSystemOffSet, value, "LossDateTimeSystemOffSet")
            End Set
        End Property

        ''' <summary>
        ''' PolicyLocationCodeLinkId and PolicyDepartmentCodeLinkId are independent integers. A 0 in
        ''' either is left off the wire.
        ''' </summary>
        <DataField("policylocationcodelink_id")>
        <DataMember(Name:="PolicyLocationCodeLinkId", EmitDefaultValue:=False)>
        Protected m_PolicyLocationCodeLinkId As Integer
        Public Property PolicyLocationCodeLinkId() As Integer
            Get
                Return m_PolicyLocationCodeLinkId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyLocationCodeLinkId, value, "PolicyLocationCodeLinkId")
            End Set
        End Property

        <DataField("policydepartmentcodelink_id")>
        <DataMember(Name:="PolicyDepartmentCodeLinkId", EmitDefaultValue:=False)>
        Protected m_PolicyDepartmentCodeLinkId As Integer
        Public Property PolicyDepartmentCodeLinkId() As Integer
            Get
                Return m_PolicyDepartmentCodeLinkId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyDepartmentCodeLinkId, value, "PolicyDepartmentCodeLinkId")
            End Set
        End Property

        ''' <summary>
        ''' No DataField here, only a DataMember. A value of 0 is left out of the payload.
        ''' </summary>
        <DataMember(Name:="DaysWithoutActivity", EmitDefaultValue:=False)>
        Protected m_DaysWithoutActivity As Integer

        ''' <summary>
        ''' Nothing here computes this count from LastTransactionDate or any other date. It holds
        ''' only what was last assigned.
        ''' </summary>
        Public Property DaysWithoutActivity() As Integer
            Get
                Return m_DaysWithoutActivity
            End Get
            Set(value As Integer)
                SetFieldValue(m_DaysWithoutActivity, value, "DaysWithoutActivity")
            End Set
        End Property

        ''' <summary>
        ''' PackagePartTypeId passes True to its DataField, unlike PackagePartNum. The two are set
        ''' separately.
        ''' </summary>
        <DataField("packageparttype_id", True)>
        <DataMember(Name:="PackagePartTypeId", EmitDefaultValue:=False)>
        Protected m_PackagePartTypeId As Integer
        Public Property PackagePartTypeId() As Integer
            Get
                Return m_PackagePartTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartTypeId, value, "PackagePartTypeId")
            End Set
        End Property

        <DataField("external_is_package_policy", True)>
        <DataMember(Name:="ExternalIsPackagePolicy", EmitDefaultValue:=False)>
        Protected m_ExternalIsPackagePolicy As Boolean
        Public Property ExternalIsPackagePolicy() As Boolean
            Get
                Return m_ExternalIsPackagePolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExternalIsPackagePolicy, value, "ExternalIsPackagePolicy")
            End Set
        End Property

        <DataField("corvel_business_unit_company_code")>
        <DataMember(Name:="CorvelBusinessUnitCompanyCode")>
        Protected m_CorvelBusinessUnitCompanyCode As String
        ''' <summary>
        ''' This DataMember leaves out EmitDefaultValue:=False, so a Nothing value is written as an
        ''' explicit nil element. The string is not in the blank-to-Nothing lists of the
        ''' serialization callbacks, so an empty value goes out as an empty element.
        ''' </summary>
        Public Property CorvelBusinessUnitCompanyCode() As String
            Get
                Return m_CorvelBusinessUnitCompanyCode
            End Get
            Set(value As String)
                SetFieldValue(m_CorvelBusinessUnitCompanyCode, value, "CorvelBusinessUnitCompanyCode")
            End Set
        End Property
        ''' <summary>
        ''' The serializer finds this method through the OnSerializing attribute and calls it by
        ''' reflection, so Friend access is enough. It assigns the fields directly rather than
        ''' through the properties, so none of these changes goes through SetFieldValue. The changes
        ''' are made to the live object, not to a copy.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            'used to replace NULL database values prior to serialization
            If String.IsNullOrWhiteSpace(Me.m_ClaimDenialReasonRemarks) Then Me.m_ClaimDenialReasonRemarks = Nothing
            ' Before the write, each listed string that is Nothing, empty or whitespace-only is
            ' set to Nothing. Each listed InsDateTime whose IsEmpty is True is switched with
            ' SetToNothing. EmitDefaultValue:=False then leaves all of them out of the payload.
            ' m_ClaimDenialReasonRemarks gets the same treatment on the line just above.
            ' OnSerializingMethod, OnSerializedMethod and OnDeserializedMethod must list the same
            ' fields, or a field will not come back the way it went out.
            If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then Me.m_ClaimNumber = Nothing
            ' Worked example: a ClaimNumber of "   " becomes Nothing here and is omitted.
            ' OnSerializedMethod then sets it to "". The sender's own object is left holding ""
            ' rather than the original spaces.
            If String.IsNullOrWhiteSpace(Me.m_LossLocation) Then Me.m_LossLocation = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
            If String.IsNullOrWhiteSpace(Me.m_OfficerBadgeNumber) Then Me.m_OfficerBadgeNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PoliceCaseNumber) Then Me.m_PoliceCaseNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ViolationText) Then Me.m_ViolationText = Nothing
            If String.IsNullOrWhiteSpace(Me.m_XReferenceClaimNumber) Then Me.m_XReferenceClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_XReferenceClaimAdjuster) Then Me.m_XReferenceClaimAdjuster = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_CompanyName) Then Me.m_CompanyName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AgencyName) Then Me.m_AgencyName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AgencyProducerName) Then Me.m_AgencyProducerName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_InsuredName1) Then Me.m_InsuredName1 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_InsuredName2) Then Me.m_InsuredName2 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ExternalUnderwriter) Then Me.m_ExternalUnderwriter = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ExternalSubmissionNum) Then Me.m_ExternalSubmissionNum = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ExternalAccountType) Then Me.m_ExternalAccountType = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ExternalCustomerAccountNumber) Then Me.m_ExternalCustomerAccountNumber = Nothing
            ' Between this line and OnSerializedMethod, m_ExternalPolicyURL holds Nothing. The
            ' property still shows String.Empty because its getter maps Nothing, while the other
            ' listed fields read Nothing through their properties in that window.
            If String.IsNullOrWhiteSpace(Me.m_ExternalPolicyURL) Then Me.m_ExternalPolicyURL = Nothing
            If String.IsNullOrWhiteSpace(Me.m_LastKnownLocation) Then Me.m_LastKnownLocation = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RelatedTreatmentDscr) Then Me.m_RelatedTreatmentDscr = Nothing
            If String.IsNullOrWhiteSpace(Me.m_OtherInsuranceDscr) Then Me.m_OtherInsuranceDscr = Nothing
            ' Each date line calls IsEmpty and then SetToNothing on the field itself, so the state
            ' change is stored in the object. LossDateTimeAdjusted, LossDateTimeuserEntered and
            ' ClaimLiabilityDecisionAddedDate are not listed and keep their state.
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()
            If m_ReportedDate.IsEmpty Then m_ReportedDate.SetToNothing()
            If m_Added.IsEmpty Then m_Added.SetToNothing()
            If m_LastTransactionDate.IsEmpty Then m_LastTransactionDate.SetToNothing()
            If m_ReportedToISODate.IsEmpty Then m_ReportedToISODate.SetToNothing()
            If m_ReportedToNCCIDate.IsEmpty Then m_ReportedToNCCIDate.SetToNothing()
            If m_DestructionDate.IsEmpty Then m_DestructionDate.SetToNothing()
            If m_ClaimDenialDate.IsEmpty Then m_ClaimDenialDate.SetToNothing()
            If m_HospitalAdmittanceDate.IsEmpty Then m_HospitalAdmittanceDate.SetToNothing()
            If m_HospitalDischargeDate.IsEmpty Then m_HospitalDischargeDate.SetToNothing()
            If m_IllnessStartDate.IsEmpty Then m_IllnessStartDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after the write. It turns every listed Nothing string back into String.Empty and
        ''' every listed date in its nothing state back to empty, so code holding this object keeps
        ''' seeing empty values. It cannot tell fields blanked by OnSerializingMethod from fields
        ''' that were already Nothing. A ClaimNumber that was never set also reads as String.Empty
        ''' once the object has been serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' If the write throws, this method is not reached. The listed strings then stay
            ' Nothing and the listed dates stay in their nothing state until something resets
            ' them.
            If m_ClaimDenialReasonRemarks Is Nothing Then m_ClaimDenialReasonRemarks = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_LossLocation Is Nothing Then m_LossLocation = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_OfficerBadgeNumber Is Nothing Then m_OfficerBadgeNumber = String.Empty
            If m_PoliceCaseNumber Is Nothing Then m_PoliceCaseNumber = String.Empty
            If m_ViolationText Is Nothing Then m_ViolationText = String.Empty
            If m_XReferenceClaimNumber Is Nothing Then m_XReferenceClaimNumber = String.Empty
            If m_XReferenceClaimAdjuster Is Nothing Then m_XReferenceClaimAdjuster = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
            If m_AgencyProducerName Is Nothing Then m_AgencyProducerName = String.Empty
            If m_InsuredName1 Is Nothing Then m_InsuredName1 = String.Empty
            If m_InsuredName2 Is Nothing Then m_InsuredName2 = String.Empty
            If m_ExternalUnderwriter Is Nothing Then m_ExternalUnderwriter = String.Empty
            If m_ExternalSubmissionNum Is Nothing Then m_ExternalSubmissionNum = String.Empty
            If m_ExternalAccountType Is Nothing Then m_ExternalAccountType = String.Empty
            If m_ExternalCustomerAccountNumber Is Nothing Then m_ExternalCustomerAccountNumber = String.Empty
            If m_ExternalPolicyURL Is Nothing Then m_ExternalPolicyURL = String.Empty
            If m_LastKnownLocation Is Nothing Then m_LastKnownLocation = String.Empty
            If m_RelatedTreatmentDscr Is Nothing Then m_RelatedTreatmentDscr = String.Empty
            If m_OtherInsuranceDscr Is Nothing Then m_OtherInsuranceDscr = String.Empty
            ' This step reverses the date swap done in OnSerializingMethod by testing IsNothing
            ' rather than IsEmpty. It also converts a date that was already in its nothing state
            ' before the write.
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
            If m_ReportedDate.IsNothing Then m_ReportedDate.SetToEmpty()
            If m_Added.IsNothing Then m_Added.SetToEmpty()
            If m_LastTransactionDate.IsNothing Then m_LastTransactionDate.SetToEmpty()
            If m_ReportedToISODate.IsNothing Then m_ReportedToISODate.SetToEmpty()
            If m_ReportedToNCCIDate.IsNothing Then m_ReportedToNCCIDate.SetToEmpty()
            If m_DestructionDate.IsNothing Then m_DestructionDate.SetToEmpty()
            If m_ClaimDenialDate.IsNothing Then m_ClaimDenialDate.SetToEmpty()
            If m_HospitalAdmittanceDate.IsNothing Then m_HospitalAdmittanceDate.SetToEmpty()
            If m_HospitalDischargeDate.IsNothing Then m_HospitalDischargeDate.SetToEmpty()
            If m_IllnessStartDate.IsNothing Then m_IllnessStartDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run the constructor when it builds this object, and
        ''' members left out of the payload stay Nothing. This method gives the listed strings
        ''' String.Empty and the listed dates their empty state, the same as OnSerializedMethod, so
        ''' a received object matches the sender's in-memory view. For example, a sender with
        ''' LossLocation = "" omits it; the receiver first holds Nothing, then String.Empty after
        ''' this runs.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The serializer calls this once per object after all members are read, including for
            ' the nested Original. Strings outside the list, such as ExternalClaimIdentifier,
            ' FraudIndicator, PreviousClaimNumber and PolicyNumberSuffix, stay Nothing when they
            ' were omitted.
            If m_ClaimDenialReasonRemarks Is Nothing Then m_ClaimDenialReasonRemarks = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_LossLocation Is Nothing Then m_LossLocation = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_OfficerBadgeNumber Is Nothing Then m_OfficerBadgeNumber = String.Empty
            If m_PoliceCaseNumber Is Nothing Then m_PoliceCaseNumber = String.Empty
            If m_ViolationText Is Nothing Then m_ViolationText = String.Empty
            If m_XReferenceClaimNumber Is Nothing Then m_XReferenceClaimNumber = String.Empty
            If m_XReferenceClaimAdjuster Is Nothing Then m_XReferenceClaimAdjuster = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
            If m_AgencyProducerName Is Nothing Then m_AgencyProducerName = String.Empty
            If m_InsuredName1 Is Nothing Then m_InsuredName1 = String.Empty
            If m_InsuredName2 Is Nothing Then m_InsuredName2 = String.Empty
            If m_ExternalUnderwriter Is Nothing Then m_ExternalUnderwriter = String.Empty
            If m_ExternalSubmissionNum Is Nothing Then m_ExternalSubmissionNum = String.Empty
            If m_ExternalAccountType Is Nothing Then m_ExternalAccountType = String.Empty
            If m_ExternalCustomerAccountNumber Is Nothing Then m_ExternalCustomerAccountNumber = String.Empty
            If m_ExternalPolicyURL Is Nothing Then m_ExternalPolicyURL = String.Empty
            If m_LastKnownLocation Is Nothing Then m_LastKnownLocation = String.Empty
            If m_RelatedTreatmentDscr Is Nothing Then m_RelatedTreatmentDscr = String.Empty
            If m_OtherInsuranceDscr Is Nothing Then m_OtherInsuranceDscr = String.Empty
            ' Dates omitted by the sender because they were empty reach this point in their
            ' nothing state and are set back to empty. Unlisted dates receive no such step.
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
            If m_ReportedDate.IsNothing Then m_ReportedDate.SetToEmpty()
            If m_Added.IsNothing Then m_Added.SetToEmpty()
            If m_LastTransactionDate.IsNothing Then m_LastTransactionDate.SetToEmpty()
            If m_ReportedToISODate.IsNothing Then m_ReportedToISODate.SetToEmpty()
            If m_ReportedToNCCIDate.IsNothing Then m_ReportedToNCCIDate.SetToEmpty()
            If m_DestructionDate.IsNothing Then m_DestructionDate.SetToEmpty()
            If m_ClaimDenialDate.IsNothing Then m_ClaimDenialDate.SetToEmpty()
            If m_HospitalAdmittanceDate.IsNothing Then m_HospitalAdmittanceDate.SetToEmpty()
            If m_HospitalDischargeDate.IsNothing Then m_HospitalDischargeDate.SetToEmpty()
            If m_IllnessStartDate.IsNothing Then m_IllnessStartDate.SetToEmpty()

        End Sub

#End Region
    End Class
End Namespace
