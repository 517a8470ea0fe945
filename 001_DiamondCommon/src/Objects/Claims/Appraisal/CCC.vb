' Holds one appraisal assignment for a claim-control vehicle as a serializable InsObject. Each
' field carries two mappings: a DataField column name and a DataMember wire name. Most property
' setters route through the inherited SetFieldValue, passing the field, the new value, a property
' name and a flag. Four object-valued getters create their object on first read. Three
' serialization hooks share one list of twenty string fields and four InsDateTime fields. Before
' writing, blank values become Nothing so EmitDefaultValue:=False drops them; after writing and
' after reading, Nothing is turned back into empty, so the three lists must be kept identical.
Option Explicit On
Imports Diamond.Common.Enums.Claims
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", name:="ClaimAppraisalCCC"), DataTable("Connection_Company", "ClaimAppraisalCCC", "", "claimcontrol_id", "claimcontrolvehicle_num", "claimappraisalccc_num")>
Partial Public Class CCC
    Inherits InsObject


#Region " Public Properties "

#Region " Fields "

    ''' <summary>
    ''' These first three fields hold claimcontrol_id, claimcontrolvehicle_num and
    ''' claimappraisalccc_num, the same three column names given last in the class's DataTable
    ''' attribute. Because of EmitDefaultValue:=False, an Integer of 0 is left out of the serialized
    ''' output, so a receiver cannot tell a zero id from a missing one.
    ''' </summary>
    <DataField("claimcontrol_id")>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
    Protected m_ClaimControlId As Integer

    ''' <summary>
    ''' Unlike its two neighbours, the property for this key assigns the field directly instead of
    ''' going through SetFieldValue.
    ''' </summary>
    <DataField("claimcontrolvehicle_num")>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimControlVehicleNum")>
    Protected m_ClaimControlVehicleNum As Integer

    <DataField("claimappraisalccc_num")>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimAppraisalCCCNum")>
    Protected m_ClaimAppraisalCCCNum As Integer

    ''' <summary>
    ''' From here on, most DataField attributes take a second True argument. The key columns and a
    ''' few others, such as claim_reference, appointment_date and ccc_status_indicator, are declared
    ''' with the column name alone.
    ''' </summary>
    <DataField("company_name", True)>
    <DataMember(EmitDefaultValue:=False, Name:="CompanyName")>
    Protected m_CompanyName As String

    ''' <summary>
    ''' This field is an object-typed Phone, yet it carries a DataField column mapping, and its
    ''' setter passes True to SetFieldValue like the scalar fields do.
    ''' </summary>
    <DataField("company_phone", True)>
    <DataMember(EmitDefaultValue:=False, Name:="CompanyPhone")>
    Protected m_CompanyPhone As Phone

    ''' <summary>
    ''' This string is one of the twenty handled by the serialization hooks below. A blank or
    ''' whitespace value is dropped on write and comes back as String.Empty.
    ''' </summary>
    <DataField("claim_reference")>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimReferenceId")>
    Protected m_ClaimReferenceId As String

    <DataField("claimlosstype_id", True)>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimTypeId")>
    Protected m_ClaimTypeId As Integer

    <DataField("claimlosstype_dscr", True)>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimTypeDescription")>
    Protected m_ClaimTypeDescription As String

    <DataField("policy_id", True)>
    <DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
    Protected m_PolicyId As Integer

    <DataField("policyimage_num", True)>
    <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
    Protected m_PolicyImageNum As Integer

    <DataField("ccc_claim_type_dscr")>
    <DataMember(EmitDefaultValue:=False, Name:="CCCClaimType")>
    Protected m_CCCClaimType As String

    <DataField("assignmenttype", True)>
    <DataMember(EmitDefaultValue:=False, Name:="AssignmentType")>
    Protected m_AssignmentType As String

    ''' <summary>
    ''' This InsDateTime is one of the four dates the hooks cover: it is set to nothing when empty
    ''' before writing and set back to empty afterwards.
    ''' </summary>
    <DataField("loss_date", True)>
    <DataMember(EmitDefaultValue:=False, Name:="LossDate")>
    Protected m_LossDate As InsDateTime

    <DataField("reported_date", True)>
    <DataMember(EmitDefaultValue:=False, Name:="ReportedDate")>
    Protected m_ReportedDate As InsDateTime

    <DataField("claimcatastrophe_id", True)>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimCatastropheId")>
    Protected m_ClaimCatastropheId As Integer

    <DataField("claimcatastrophe_dscr", True)>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimCatastropheDescription")>
    Protected m_ClaimCatastropheDescription As String

    <DataField("claimant_num", True)>
    <DataMember(EmitDefaultValue:=False, Name:="AssociatedClaimantNum")>
    Protected m_AssociatedClaimantNum As Integer

    ''' <summary>
    ''' This field is filled from the column named person. Its setter also passes the incoming value
    ''' to SetFieldValue against m_AssociatedClaimantNum, so both claimant fields move together.
    ''' </summary>
    <DataField("person", True)>
    <DataMember(EmitDefaultValue:=False, Name:="CCCClaimantType")>
    Protected m_CCCClaimantType As Integer

    <DataField("injuries", True)>
    <DataMember(EmitDefaultValue:=False, Name:="Injuries")>
    Protected m_Injuries As String

    <DataField("claimoffice_dscr", True)>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimOfficeDescription")>
    Protected m_ClaimOfficeDescription As String

    <DataField("Theft", True)>
    <DataMember(EmitDefaultValue:=False, Name:="Theft")>
    Protected m_Theft As String

    <DataField("loss_location", True)>
    <DataMember(EmitDefaultValue:=False, Name:="LossLocation")>
    Protected m_LossLocation As String

    ''' <summary>
    ''' This field has no DataField, so only the data contract carries it. The trailing note names a
    ''' column that is not mapped here. Its property creates an Address on first read.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="LossLocationAddress")>
    Protected m_LossLocationAddress As Address  'loss_location_address

    <DataField("claim_dscr", True)>
    <DataMember(EmitDefaultValue:=False, Name:="FactsOfLoss")>
    Protected m_FactsOfLoss As String  'claim dscr

    <DataField("adjuster_users_id", True)>
    <DataMember(EmitDefaultValue:=False, Name:="AdjusterPersonnelId")>
    Protected m_AdjusterPersonnelId As Integer

    <DataField("adjuster_code", True)>
    <DataMember(EmitDefaultValue:=False, Name:="AdjusterCode")>
    Protected m_AdjusterCode As String

    ''' <summary>
    ''' This field and the Claimant-related fields below, along with m_Vehicle, m_AssignedByUser,
    ''' m_Agency and m_InsuredAddress, have a DataMember but no DataField. They travel in the data
    ''' contract but are not tied to a column by this class.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="Adjuster")>
    Protected m_Adjuster As User

    <DataMember(EmitDefaultValue:=False, Name:="ClaimantCarrier")>
    Protected m_ClaimantCarrier As Claims.ClaimCarrier

    <DataMember(EmitDefaultValue:=False, Name:="ClaimantCarrierAdjuster")>
    Protected m_ClaimantCarrierAdjuster As Claims.Claimant.CarrierAdjuster

    <DataMember(EmitDefaultValue:=False, Name:="Claimant")>
    Protected m_Claimant As Claims.Claimant.Claimant

    <DataField("vendor_loss_code", True)>
    <DataMember(EmitDefaultValue:=False, Name:="VendorLossCode")>
    Protected m_VendorLossCode As String

    ''' <summary>
    ''' With EmitDefaultValue:=False, a zero Decimal is not written. For example, NetTotalAmount =
    ''' 0D is omitted, and the reader's field keeps its default 0D, so the value still round-trips.
    ''' </summary>
    <DataField("net_total_amount", True)>
    <DataMember(EmitDefaultValue:=False, Name:="NetTotalAmount")>
    Protected m_NetTotalAmount As Decimal

    <DataField("net_supplement_amount", True)>
    <DataMember(EmitDefaultValue:=False, Name:="NetSupplementAmount")>
    Protected m_NetSupplementAmount As Decimal

    ''' <summary>
    ''' This is a plain Date rather than InsDateTime, so the hooks below do not touch it. Only its
    ''' default value, the minimum date, is omitted from the output.
    ''' </summary>
    <DataField("estimate_date", True)>
    <DataMember(EmitDefaultValue:=False, Name:="EstimateDate")>
    Protected m_EstimateDate As Date

    <DataField("deductible_amount", True)>
    <DataMember(EmitDefaultValue:=False, Name:="DeductibleAmount")>
    Protected m_DeductibleAmount As Decimal

    ''' <summary>
    ''' Deserialization does not run field initializers, so these three String.Empty defaults apply
    ''' only to instances built with New. For deserialized instances, OnDeserializedMethod supplies
    ''' the empty strings instead.
    ''' </summary>
    <DataField("claimappraiser_displayname", True)>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimAppraiserDisplayName")>
    Protected m_ClaimAppraiserDisplayName As String = String.Empty

    <DataField("claimappraiser_phonenumber", True)>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimAppraiserPhoneNumber")>
    Protected m_ClaimAppraiserPhoneNumber As String = String.Empty

    <DataField("cccappraisertype", True)>
    <DataMember(EmitDefaultValue:=False, Name:="CCCAppraiserType")>
    Protected m_CCCAppraiserType As String = String.Empty

    ''' <summary>
    ''' m_ClaimNumber is the one string field not listed in the serialization hooks. It keeps
    ''' whatever it holds, so Nothing stays Nothing and whitespace is written as sent.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimNumber")>
    Protected m_ClaimNumber As String

    <DataMember(EmitDefaultValue:=False, Name:="Vehicle")>
    Protected m_Vehicle As ClaimControlVehicle

    <DataField("claimappraiser_id")>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimAppraiserId")>
    Protected m_ClaimAppraiserId As Integer

    <DataField("claimappraiser_id")>
    <DataMember(EmitDefaultValue:=False, Name:="ClaimAppraiser")>
    Protected m_ClaimAppraiser As Appraiser

    <DataField("appointment_date")>
    <DataMember(EmitDefaultValue:=False, Name:="AppointmentDate")>
    Protected m_AppointmentDate As InsDateTime

    <DataField("assignment_date")>
    <DataMember(EmitDefaultValue:=False, Name:="AssignmentDate")>
    Protected m_AssignmentDate As InsDateTime

    <DataField("inspectiontype_id", True)>
    <DataMember(EmitDefaultValue:=False, Name:="InspectionTypeId")>
    Protected m_InspectionTypeId As Integer

    <DataField("inspection_requirements")>
    <DataMember(EmitDefaultValue:=False, Name:="InspectionRequirements")>
    Protected m_InspectionRequirements As String

    <DataField("estimator_instructions")>
    <DataMember(EmitDefaultValue:=False, Name:="InstructionsToEstimator")>
    Protected m_InstructionsToEstimator As String

    ''' <summary>
    ''' This is an enum field, so a CCCStatus value whose underlying number is 0 is omitted from the
    ''' serialized output, the same as a zero Integer.
    ''' </summary>
    <DataField("ccc_status_indicator")>
    <DataMember(EmitDefaultValue:=False, Name:="Status")>
    Protected m_Status As CCCStatus

    <DataField("assigned_by_users_id")>
    <DataMember(EmitDefaultValue:=False, Name:="AssignedByUsersId")>
    Protected m_AssignedByUsersId As Integer

    <DataMember(EmitDefaultValue:=False, Name:="AssignedByUser")>
    Protected m_AssignedByUser As User

    <DataField("confirmation_identifier")>
    <DataMember(EmitDefaultValue:=False, Name:="ConfirmationIdentifier")>
    Protected m_ConfirmationIdentifier As String

    ''' <summary>
    ''' This field alone is Private, so derived classes must read and write it through PolicyNumber.
    ''' Its String.Empty initializer has the same limit as the appraiser strings above.
    ''' </summary>
    <DataField("policy_number", True)>
    <DataMember(EmitDefaultValue:=False, Name:="PolicyNumber")>
    Private m_PolicyNumber As String = String.Empty

    ''' <summary>
    ''' The two policy dates are InsDateTime like the loss and assignment dates, but they are not in
    ''' the hook lists. An empty policy date is therefore serialized as is rather than set to
    ''' nothing.
    ''' </summary>
    <DataField("eff_date", True)>
    <DataMember(EmitDefaultValue:=False, Name:="PolicyEffectiveDate")>
    Protected m_PolicyEffectiveDate As InsDateTime

    <DataField("exp_date", True)>
    <DataMember(EmitDefaultValue:=False, Name:="PolicyExpirationDate")>
    Protected m_PolicyExpirationDate As InsDateTime

    <DataField("agency_id", True)>
    <DataMember(EmitDefaultValue:=False, Name:="AgencyId")>
    Protected m_AgencyId As Integer

    <DataMember(EmitDefaultValue:=False, Name:="Agency")>
    Protected m_Agency As Policy.Agency.Agency

    <DataMember(EmitDefaultValue:=False, Name:="InsuredAddress")>
    Protected m_InsuredAddress As ClaimEntity

#End Region   'Fields

#Region "  Properties "

    ''' <summary>
    ''' This setter shows the usual pattern: the field, the value, the property's own name and True.
    ''' Object-valued properties further down, such as Adjuster, ClaimantCarrier, Claimant,
    ''' AssignedByUser, Agency, Events and InsuredAddress, pass False instead.
    ''' </summary>
    Public Property ClaimControlId As Integer
        Get
            Return m_ClaimControlId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    Public Property ClaimControlVehicleNum As Integer
        Get
            Return m_ClaimControlVehicleNum
        End Get
        Set(value As Integer)
            m_ClaimControlVehicleNum = value
        End Set
    End Property

    Public Property ClaimAppraisalCCCNum As Integer
        Get
            Return m_ClaimAppraisalCCCNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClaimAppraisalCCCNum, value, "ClaimAppraisalCCCNum", True)
        End Set
    End Property

    Public Property CompanyName As String
        Get
            Return m_CompanyName
        End Get
        Set(value As String)
            SetFieldValue(m_CompanyName, value, "CompanyName", True)
        End Set
    End Property

    Public Property CompanyPhone As Phone
        Get
            Return m_CompanyPhone
        End Get
        Set(value As Phone)
            SetFieldValue(m_CompanyPhone, value, "CompanyPhone", True)
        End Set
    End Property

    Public Property ClaimReferenceId As String
        Get
            Return m_ClaimReferenceId
        End Get
        Set(value As String)
            SetFieldValue(m_ClaimReferenceId, value, "ClaimReferenceId", True)
        End Set
    End Property

    Public Property ClaimTypeId As Integer
        Get
            Return m_ClaimTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClaimTypeId, value, "ClaimTypeId", True)
        End Set
    End Property


    Public Property ClaimTypeDescription As String
        Get
            Return m_ClaimTypeDescription
        End Get
        Set(value As String)
            SetFieldValue(m_ClaimTypeDescription, value, "ClaimTypeDescription", True)
        End Set
    End Property


    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(value As Integer)
            SetFieldValue(m_PolicyId, value, "PolicyId", True)
        End Set
    End Property

    Public Property PolicyImageNum As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
        End Set
    End Property

    Public Property CCCClaimType As String
        Get
            Return m_CCCClaimType
        End Get
        Set(value As String)
            SetFieldValue(m_CCCClaimType, value, "CCCClaimType", True)
        End Set
    End Property

    Public Property AssignmentType As String
        Get
            Return m_AssignmentType
        End Get
        Set(value As String)
            SetFieldValue(m_AssignmentType, value, "AssignmentType", True)
        End Set
    End Property


    Public Property LossDate As InsDateTime
        Get
            Return m_LossDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_LossDate, value, "LossDate", True)
        End Set
    End Property

    Public Property ReportedDate As InsDateTime
        Get
            Return m_ReportedDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_ReportedDate, value, "ReportedDate", True)
        End Set
    End Property


    Public Property ClaimCatastropheId As Integer
        Get
            Return m_ClaimCatastropheId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClaimCatastropheId, value, "ClaimCatastropheId", True)
        End Set
    End Property

    Public Property ClaimCatastropheDescription As String
        Get
            Return m_ClaimCatastropheDescription
        End Get
        Set(value As String)
            SetFieldValue(m_ClaimCatastropheDescription, value, "ClaimCatastropheDescription", True)
        End Set
    End Property

    Public Property AssociatedClaimantNum As Integer
        Get
            Return m_AssociatedClaimantNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_AssociatedClaimantNum, value, "AssociatedClaimantNum", True)
        End Set
    End Property

    ''' <summary>
    ''' The getter returns m_CCCClaimantType, but the setter touches two fields, as the existing
    ''' note explains.
    ''' </summary>
    Public Property CCCClaimantType As Integer
        Get
            Return m_CCCClaimantType
        End Get
        Set(value As Integer)
            'External and other misc claimants are now returning ClaimantNum rather then LifeLosNum in the ClaimantId column of ConnectionCompanyClaim
            'so when they relational claimant is created they need to use that claimantnum as the associatedclaimantnum 
            'to avoid creating a duplicate claimant
            m_CCCClaimantType = value
            ' m_CCCClaimantType has already been assigned directly on the line above.
            ' SetFieldValue then receives m_AssociatedClaimantNum, not m_CCCClaimantType, together
            ' with the same value and the name CCCClaimantType. Example: setting CCCClaimantType =
            ' 3 leaves m_CCCClaimantType at 3 and hands 3 over for AssociatedClaimantNum.
            SetFieldValue(m_AssociatedClaimantNum, value, "CCCClaimantType", True)
        End Set
    End Property

    Public Property Injuries As String
        Get
            Return m_Injuries
        End Get
        Set(value As String)
            SetFieldValue(m_Injuries, value, "Injuries", True)
        End Set
    End Property


    Public Property ClaimOfficeDescription As String
        Get
            Return m_ClaimOfficeDescription
        End Get
        Set(value As String)
            SetFieldValue(m_ClaimOfficeDescription, value, "ClaimOfficeDescription", True)
        End Set
    End Property


    Public Property Theft As String
        Get
            Return m_Theft
        End Get
        Set(value As String)
            SetFieldValue(m_Theft, value, "Theft", True)
        End Set
    End Property

    Public Property LossLocation As String
        Get
            Return m_LossLocation
        End Get
        Set(value As String)
            SetFieldValue(m_LossLocation, value, "LossLocation", True)
        End Set
    End Property


    ''' <summary>
    ''' Reading this property never returns Nothing. The setter assigns directly, without
    ''' SetFieldValue.
    ''' </summary>
    Public Property LossLocationAddress As Address
        Get
            ' The Address is created on demand, so m_LossLocationAddress stays Nothing until
            ' something reads the property. An address that was never read is left out of the
            ' serialized output. Assigning Nothing through the setter means the next read builds a
            ' fresh Address.
            If m_LossLocationAddress Is Nothing Then m_LossLocationAddress = New Address
            Return m_LossLocationAddress
        End Get
        Set(value As Address)
            m_LossLocationAddress = value
        End Set
    End Property

    Public Property FactsOfLoss As String
        Get
            Return m_FactsOfLoss
        End Get
        Set(value As String)
            SetFieldValue(m_FactsOfLoss, value, "FactsOfLoss", True)
        End Set
    End Property

    Public Property AdjusterPersonnelId As Integer
        Get
            Return m_AdjusterPersonnelId
        End Get
        Set(value As Integer)
            SetFieldValue(m_AdjusterPersonnelId, value, "AdjusterPersonnelId", True)
        End Set
    End Property

    Public Property AdjusterCode As String
        Get
            Return m_AdjusterCode
        End Get
        Set(value As String)
            SetFieldValue(m_AdjusterCode, value, "AdjusterCode", True)
        End Set
    End Property

    Public Property Adjuster As User
        Get
            Return m_Adjuster
        End Get
        Set(value As User)
            ' Object-valued members such as this User pass False as the last SetFieldValue
            ' argument, unlike the scalar and string properties above.
            SetFieldValue(m_Adjuster, value, "Adjuster", False)
        End Set
    End Property

    Public Property ClaimantCarrier As Claims.ClaimCarrier
        Get
            Return m_ClaimantCarrier
        End Get
        Set(value As Claims.ClaimCarrier)
            SetFieldValue(m_ClaimantCarrier, value, "ClaimantCarrier", False)
        End Set
    End Property

    Public Property ClaimantCarrierAdjuster As Claims.Claimant.CarrierAdjuster
        Get
            Return m_ClaimantCarrierAdjuster
        End Get
        Set(value As Claims.Claimant.CarrierAdjuster)
            SetFieldValue(m_ClaimantCarrierAdjuster, value, "ClaimantCarrierAdjuster", False)
        End Set
    End Property

    Public Property Claimant As Claims.Claimant.Claimant
        Get
            Return m_Claimant
        End Get
        Set(value As Claims.Claimant.Claimant)
            SetFieldValue(m_Claimant, value, "Claimant", False)
        End Set
    End Property

    Public Property VendorLossCode As String
        Get
            Return m_VendorLossCode
        End Get
        Set(value As String)
            SetFieldValue(m_VendorLossCode, value, "VendorLossCode", True)
        End Set
    End Property


    Public Property NetTotalAmount As Decimal
        Get
            Return m_NetTotalAmount
        End Get
        Set(value As Decimal)
            SetFieldValue(m_NetTotalAmount, value, "NetTotalAmount", True)
        End Set
    End Property

    Public Property NetSupplementAmount As Decimal
        Get
            Return m_NetSupplementAmount
        End Get
        Set(value As Decimal)
            SetFieldValue(m_NetSupplementAmount, value, "NetSupplementAmount", True)
        End Set
    End Property

    Public Property EstimateDate As Date
        Get
            Return m_EstimateDate
        End Get
        Set(value As Date)
            SetFieldValue(m_EstimateDate, value, "EstimateDate", True)
        End Set
    End Property

    Public Property DeductibleAmount As Decimal
        Get
            Return m_DeductibleAmount
        End Get
        Set(value As Decimal)
            SetFieldValue(m_DeductibleAmount, value, "DeductibleAmount", True)
        End Set
    End Property

    Public Property ClaimAppraiserDisplayName As String
        Get
            Return m_ClaimAppraiserDisplayName
        End Get
        Set(value As String)
            SetFieldValue(m_ClaimAppraiserDisplayName, value, "ClaimAppraiserDisplayName", True)
        End Set
    End Property

    Public Property ClaimAppraiserPhoneNumber As String
        Get
            Return m_ClaimAppraiserPhoneNumber
        End Get
        Set(value As String)
            SetFieldValue(m_ClaimAppraiserPhoneNumber, value, "ClaimAppraiserPhoneNumber", True)
        End Set
    End Property

    Public Property CCCAppraiserType As String
        Get
            Return m_CCCAppraiserType
        End Get
        Set(value As String)
            SetFieldValue(m_CCCAppraiserType, value, "CCCAppraiserType", True)
        End Set
    End Property

    Public Property ClaimNumber As String
        Get
            Return m_ClaimNumber
        End Get
        Set(value As String)
            SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
        End Set
    End Property

    ''' <summary>
    ''' Vehicle passes True even though it holds an object. The same holds for CompanyPhone and
    ''' ClaimAppraiser, so the flag does not follow the field's type.
    ''' </summary>
    Public Property Vehicle As ClaimControlVehicle
        Get
            Return m_Vehicle
        End Get
        Set(value As ClaimControlVehicle)
            SetFieldValue(m_Vehicle, value, "Vehicle", True)
        End Set
    End Property

    Public Property ClaimAppraiserId As Integer
        Get
            Return m_ClaimAppraiserId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClaimAppraiserId, value, "ClaimAppraiserId", True)
        End Set
    End Property

    ''' <summary>
    ''' Reading ClaimAppraiser always yields an Appraiser. Once it has been read, the field is no
    ''' longer Nothing, so it is written even if empty.
    ''' </summary>
    Public Property ClaimAppraiser As Appraiser
        Get
            ' The Appraiser is created here without going through SetFieldValue, unlike
            ' assignments made via the setter.
            If m_ClaimAppraiser Is Nothing Then m_ClaimAppraiser = New Appraiser
            Return m_ClaimAppraiser
        End Get
        Set(value As Appraiser)
            SetFieldValue(m_ClaimAppraiser, value, "ClaimAppraiser", True)
        End Set
    End Property

    Public Property AppointmentDate As InsDateTime
        Get
            Return m_AppointmentDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_AppointmentDate, value, "AppointmentDate", True)
        End Set
    End Property

    Public Property AssignmentDate As InsDateTime
        Get
            Return m_AssignmentDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_AssignmentDate, value, "AssignmentDate", True)
        End Set
    End Property

    Public Property InspectionTypeId As Integer
        Get
            Return m_InspectionTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_InspectionTypeId, value, "InspectionTypeId", True)
        End Set
    End Property

    Public Property InspectionRequirements As String
        Get
            Return m_InspectionRequirements
        End Get
        Set(value As String)
            SetFieldValue(m_InspectionRequirements, value, "InspectionRequirements", True)
        End Set
    End Property

    Public Property InstructionsToEstimator As String
        Get
            Return m_InstructionsToEstimator
        End Get
        Set(value As String)
            SetFieldValue(m_InstructionsToEstimator, value, "InstructionsToEstimator", True)
        End Set
    End Property

    Public Property Status As CCCStatus
        Get
            Return m_Status
        End Get
        Set(value As CCCStatus)
            SetFieldValue(m_Status, value, "Status", True)
        End Set
    End Property

    Public Property AssignedByUsersId As Integer
        Get
            Return m_AssignedByUsersId
        End Get
        Set(value As Integer)
            SetFieldValue(m_AssignedByUsersId, value, "AssignedByUsersId", True)
        End Set
    End Property

    Public Property AssignedByUser As User
        Get
            Return m_AssignedByUser
        End Get
        Set(value As User)
            SetFieldValue(m_AssignedByUser, value, "AssignedByUser", False)
        End Set
    End Property

    Public Property ConfirmationIdentifier As String
        Get
            Return m_ConfirmationIdentifier
        End Get
        Set(value As String)
            SetFieldValue(m_ConfirmationIdentifier, value, "ConfirmationIdentifier", True)
        End Set
    End Property

    Public Property PolicyNumber As String
        Get
            Return m_PolicyNumber
        End Get
        Set(value As String)
            SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
        End Set
    End Property

    Public Property PolicyEffectiveDate As InsDateTime
        Get
            Return m_PolicyEffectiveDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_PolicyEffectiveDate, value, "PolicyEffectiveDate", True)
        End Set
    End Property

    Public Property PolicyExpirationDate As InsDateTime
        Get
            Return m_PolicyExpirationDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_PolicyExpirationDate, value, "PolicyExpirationDate", True)
        End Set
    End Property

    Public Property AgencyId As Integer
        Get
            Return m_AgencyId
        End Get
        Set(value As Integer)
            SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    Public Property Agency As Policy.Agency.Agency
        Get
            Return m_Agency
        End Get
        Set(value As Policy.Agency.Agency)
            SetFieldValue(m_Agency, value, "Agency", False)
        End Set
    End Property

    ''' <summary>
    ''' This field is declared next to its property rather than in the Fields region, and it has no
    ''' DataField column.
    ''' </summary>
    <DataMember(Name:="Events", EmitDefaultValue:=False)>
    Protected m_Events As InsCollection(Of CCCEvent)
    Public Property Events As InsCollection(Of CCCEvent)
        Get
            ' Creating the collection lazily lets callers add CCCEvent items without a null check.
            ' A collection that is never read stays Nothing and is omitted from the serialized
            ' output.
            If m_Events Is Nothing Then m_Events = New InsCollection(Of CCCEvent)
            Return m_Events
        End Get
        Set(value As InsCollection(Of CCCEvent))
            SetFieldValue(m_Events, value, "Events", False)
        End Set
    End Property
#End Region


#Region " InsuredAddress"
    Public Property InsuredAddress As ClaimEntity
        Get
            ' The lazy ClaimEntity is built here instead of in a constructor, so a record that
            ' never touches InsuredAddress serializes without it.
            If m_InsuredAddress Is Nothing Then
                m_InsuredAddress = New ClaimEntity
                ' ResetIsChanged is called on the newly built entity. Of the four lazy getters in
                ' the class, this is the only one that does so, so the fresh entity starts reset
                ' before it is handed out.
                m_InsuredAddress.ResetIsChanged()
            End If
            Return m_InsuredAddress
        End Get
        Set(value As ClaimEntity)
            SetFieldValue(m_InsuredAddress, value, "InsuredAddress", False)
        End Set
    End Property
#End Region

#End Region


#Region " ISerializable Implementation "

    'Zero serialized strings from database so we don't cause mistakes
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' This runs just before the object is written. Each listed string that is Nothing, empty
        ' or whitespace becomes Nothing, and EmitDefaultValue:=False then drops it from the
        ' output. For example, m_Theft = "  " is not written at all, while m_Theft = "Yes" is
        ' written unchanged.
        If String.IsNullOrWhiteSpace(m_CompanyName) Then m_CompanyName = Nothing
        If String.IsNullOrWhiteSpace(m_ClaimReferenceId) Then m_ClaimReferenceId = Nothing
        If String.IsNullOrWhiteSpace(m_ClaimTypeDescription) Then m_ClaimTypeDescription = Nothing
        If String.IsNullOrWhiteSpace(m_CCCClaimType) Then m_CCCClaimType = Nothing
        If String.IsNullOrWhiteSpace(m_AssignmentType) Then m_AssignmentType = Nothing
        If String.IsNullOrWhiteSpace(m_ClaimCatastropheDescription) Then m_ClaimCatastropheDescription = Nothing
        If String.IsNullOrWhiteSpace(m_Injuries) Then m_Injuries = Nothing
        If String.IsNullOrWhiteSpace(m_ClaimOfficeDescription) Then m_ClaimOfficeDescription = Nothing
        If String.IsNullOrWhiteSpace(m_Theft) Then m_Theft = Nothing
        If String.IsNullOrWhiteSpace(m_LossLocation) Then m_LossLocation = Nothing
        If String.IsNullOrWhiteSpace(m_FactsOfLoss) Then m_FactsOfLoss = Nothing
        If String.IsNullOrWhiteSpace(m_AdjusterCode) Then m_AdjusterCode = Nothing
        If String.IsNullOrWhiteSpace(m_VendorLossCode) Then m_VendorLossCode = Nothing
        If String.IsNullOrWhiteSpace(m_ClaimAppraiserDisplayName) Then m_ClaimAppraiserDisplayName = Nothing
        If String.IsNullOrWhiteSpace(m_ClaimAppraiserPhoneNumber) Then m_ClaimAppraiserPhoneNumber = Nothing
        If String.IsNullOrWhiteSpace(m_CCCAppraiserType) Then m_CCCAppraiserType = Nothing
        If String.IsNullOrWhiteSpace(m_InspectionRequirements) Then m_InspectionRequirements = Nothing
        If String.IsNullOrWhiteSpace(m_InstructionsToEstimator) Then m_InstructionsToEstimator = Nothing
        If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        ' m_ClaimNumber is absent from this list, so a blank claim number is still written.
        If String.IsNullOrWhiteSpace(m_ConfirmationIdentifier) Then m_ConfirmationIdentifier = Nothing

        ' The dates follow the same rule: an InsDateTime that reports IsEmpty is switched to its
        ' nothing state before writing. This covers only the loss, reported, appointment and
        ' assignment dates.
        If m_LossDate.IsEmpty Then
            m_LossDate.SetToNothing
        End If
        If m_ReportedDate.IsEmpty Then
            m_ReportedDate.SetToNothing
        End If
        If m_AppointmentDate.IsEmpty Then
            m_AppointmentDate.SetToNothing
        End If
        If m_AssignmentDate.IsEmpty Then
            m_AssignmentDate.SetToNothing
        End If
    End Sub

    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' This runs after writing. It returns the strings set to Nothing above to String.Empty so
        ' the in-memory object keeps its usual empty-not-Nothing form. The round trip is not
        ' exact: m_Theft = "  " comes back as "", and a field that was already Nothing before
        ' serializing also ends up as "".
        If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
        If m_ClaimReferenceId Is Nothing Then m_ClaimReferenceId = String.Empty
        If m_ClaimTypeDescription Is Nothing Then m_ClaimTypeDescription = String.Empty
        If m_CCCClaimType Is Nothing Then m_CCCClaimType = String.Empty
        If m_AssignmentType Is Nothing Then m_AssignmentType = String.Empty
        If m_ClaimCatastropheDescription Is Nothing Then m_ClaimCatastropheDescription = String.Empty
        If m_Injuries Is Nothing Then m_Injuries = String.Empty
        If m_ClaimOfficeDescription Is Nothing Then m_ClaimOfficeDescription = String.Empty
        If m_Theft Is Nothing Then m_Theft = String.Empty
        If m_LossLocation Is Nothing Then m_LossLocation = String.Empty
        If m_FactsOfLoss Is Nothing Then m_FactsOfLoss = String.Empty
        If m_AdjusterCode Is Nothing Then m_AdjusterCode = String.Empty
        If m_VendorLossCode Is Nothing Then m_VendorLossCode = String.Empty
        If m_ClaimAppraiserDisplayName Is Nothing Then m_ClaimAppraiserDisplayName = String.Empty
        If m_ClaimAppraiserPhoneNumber Is Nothing Then m_ClaimAppraiserPhoneNumber = String.Empty
        If m_CCCAppraiserType Is Nothing Then m_CCCAppraiserType = String.Empty
        If m_InspectionRequirements Is Nothing Then m_InspectionRequirements = String.Empty
        If m_InstructionsToEstimator Is Nothing Then m_InstructionsToEstimator = String.Empty
        If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        If m_ConfirmationIdentifier Is Nothing Then m_ConfirmationIdentifier = String.Empty
        ' These four dates undo the SetToNothing calls above through IsNothing and SetToEmpty. A
        ' date that was never empty is left as it was.
        If m_LossDate.IsNothing Then
            m_LossDate.SetToEmpty
        End If
        If m_ReportedDate.IsNothing Then
            m_ReportedDate.SetToEmpty
        End If
        If m_AppointmentDate.IsNothing Then
            m_AppointmentDate.SetToEmpty
        End If
        If m_AssignmentDate.IsNothing Then
            m_AssignmentDate.SetToEmpty
        End If
    End Sub

    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Members absent from the stream, including those dropped by OnSerializingMethod, stay
        ' Nothing after deserialization because constructors and field initializers are not run.
        ' This repeats the post-write list so a received object matches a sent one. For example, a
        ' blank ClaimAppraiserDisplayName is omitted on write and arrives as "" on read.
        If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
        If m_ClaimReferenceId Is Nothing Then m_ClaimReferenceId = String.Empty
        If m_ClaimTypeDescription Is Nothing Then m_ClaimTypeDescription = String.Empty
        If m_CCCClaimType Is Nothing Then m_CCCClaimType = String.Empty
        If m_AssignmentType Is Nothing Then m_AssignmentType = String.Empty
        If m_ClaimCatastropheDescription Is Nothing Then m_ClaimCatastropheDescription = String.Empty
        If m_Injuries Is Nothing Then m_Injuries = String.Empty
        If m_ClaimOfficeDescription Is Nothing Then m_ClaimOfficeDescription = String.Empty
        If m_Theft Is Nothing Then m_Theft = String.Empty
        If m_LossLocation Is Nothing Then m_LossLocation = String.Empty
        If m_FactsOfLoss Is Nothing Then m_FactsOfLoss = String.Empty
        If m_AdjusterCode Is Nothing Then m_AdjusterCode = String.Empty
        If m_VendorLossCode Is Nothing Then m_VendorLossCode = String.Empty
        If m_ClaimAppraiserDisplayName Is Nothing Then m_ClaimAppraiserDisplayName = String.Empty
        If m_ClaimAppraiserPhoneNumber Is Nothing Then m_ClaimAppraiserPhoneNumber = String.Empty
        If m_CCCAppraiserType Is Nothing Then m_CCCAppraiserType = String.Empty
        If m_InspectionRequirements Is Nothing Then m_InspectionRequirements = String.Empty
        If m_InstructionsToEstimator Is Nothing Then m_InstructionsToEstimator = String.Empty
        If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        If m_ConfirmationIdentifier Is Nothing Then m_ConfirmationIdentifier = String.Empty
        ' The four dates are brought back to empty exactly as after writing. Fields added to one
        ' hook need the same entry in the other two, or a blank value will stay Nothing after a
        ' round trip.
        If m_LossDate.IsNothing Then
            m_LossDate.SetToEmpty
        End If
        If m_ReportedDate.IsNothing Then
            m_ReportedDate.SetToEmpty
        End If
        If m_AppointmentDate.IsNothing Then
            m_AppointmentDate.SetToEmpty
        End If
        If m_AssignmentDate.IsNothing Then
            m_AssignmentDate.SetToEmpty
        End If
    End Sub

#End Region
End Class
End Namespace
