' Represents a policy applicant as a persisted, serializable entity. The DataTable attribute keys
' its row by policy_id, policyimage_num and applicant_num, and each DataField/DataMember pair on
' the protected fields ties one value to a database column and to a contract member. All property
' setters except Address send writes through the inherited SetFieldValue, passing the contract
' member name. Serialization hooks work in pairs: before writing, blank strings and empty dates
' become nulls so that EmitDefaultValue:=False drops them; after writing or reading, the nulls are
' turned back into empty strings and empty dates. The Children property lazily builds a cached
' registry of the nested objects, each with getter and setter lambdas, on top of the base entity's
' registry.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.Policy

    <Serializable()> _
    <KnownType(GetType(Coverage))>
    <KnownType(GetType(LossHistory))>
    <KnownType(GetType(ThirdParty.ChoicePointTransmission))>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Applicant", "", New String() {"policy_id", "policyimage_num", "applicant_num"})> _
    <Entity("ApplicantNameLink", "ApplicantAddressLink", "ApplicantPhoneLink", "ApplicantEmailLink",
            False, True, True, True, True)> _
    Partial Public Class Applicant
        Inherits InsPolicyEntity
        Implements Interfaces.IPDetObjWithPackageUnitNum,
                   Interfaces.IPDetObjWithRelationshipTypeId,
                   Interfaces.IPDetObjWithAddedDeletedImageNum

#Region " Public Constructors "

        ''' <summary>
        ''' Gives most text fields an empty-string start so code reading them on a new instance does
        ''' not get Nothing. m_ExternalUnitId and m_SchoolName are not set here, so they stay
        ''' Nothing until assigned. ExternalUnitId becomes empty only once a serialization callback
        ''' has run.
        ''' </summary>
        Public Sub New()
            ' Deserializers that skip constructors, such as the data contract serializer, bypass
            ' this line. That is why the UnitNum getter still guards against a missing IdValue,
            ' and why OnDeserializedMethod restores the empty strings.
            m_ApplicantNum = New IdValue()
            ' This is for old serialized data, always set default to empty string
            m_Employer = String.Empty
            m_Occupation = String.Empty
            m_Details = String.Empty
            m_SpouseOccupation = String.Empty
            m_SpouseEmployer = String.Empty
            m_StandardIndustrialClassification = String.Empty
            m_SelfEmployedInfo = String.Empty
            m_DoingBusinessAs = String.Empty
        End Sub

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' "ApplicantNum" matches the contract name of m_ApplicantNum, so the applicant's own
        ''' number serves as the parent unit number for objects that ask for it.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "ApplicantNum"
        End Function

        ''' <summary>
        ''' Column counterpart of the property name above. It matches the DataField on
        ''' m_ApplicantNum and the last key column of the DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "applicant_num"
        End Function

        ''' <summary>
        ''' The body is empty, so calls leave this applicant's numbers unchanged whatever parent
        ''' data is passed in. The applicant number is set through UnitNum instead.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Shadows the base unit number with the applicant number. The getter creates an IdValue on
        ''' first read so callers never receive Nothing. The setter reports the change under
        ''' "ApplicantNum", the contract name, rather than "UnitNum".
        ''' </summary>
        Public Shadows Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_ApplicantNum Is Nothing Then
                    m_ApplicantNum = New IdValue()
                End If
                Return m_ApplicantNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ApplicantNum, value, "ApplicantNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the external_unit_identifier column. A whitespace-only value such as "  " is
        ''' nulled before serialization, so it is left out of the output and becomes an empty string
        ''' on the live object afterwards.
        ''' </summary>
        Public Shadows Property ExternalUnitId As String
            Get
                Return m_ExternalUnitId
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ExternalUnitId, value, "ExternalUnitId", True)
            End Set
        End Property

        ''' <summary>
        ''' The interface member DisplayNum maps onto m_ApplicantDisplayNum and the
        ''' applicant_display_num column, and the change is reported as "ApplicantDisplayNum".
        ''' </summary>
        Public Shadows Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_ApplicantDisplayNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ApplicantDisplayNum, value, "ApplicantDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The same packagepart_num value also appears as an extra column in every LinkTable
        ''' attribute on this class.
        ''' </summary>
        Public Overloads Property PackagePartNum As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Created lazily like UnitNum, so a deserialized applicant that carried no PackageUnitNum
        ''' still returns an IdValue rather than Nothing.
        ''' </summary>
        Public Shadows Property PackageUnitNum As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Zero is the Integer default. With EmitDefaultValue:=False, an unset relationship type is
        ''' therefore left out of serialized output and reads back as zero.
        ''' </summary>
        Public Shadows Property RelationshipTypeId As Integer Implements Interfaces.IPDetObjWithRelationshipTypeId.RelationshipTypeId
            Get
                Return m_RelationshipTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RelationshipTypeId, value, "RelationshipTypeId", True)
            End Set
        End Property

#Region " EDIT Props "

        ''' <summary>
        ''' Every setter in this region passes True as the last SetFieldValue argument. The
        ''' nested-object setters further down pass False, except CreditScore.
        ''' </summary>
        Public Property Employer As String
            Get
                Return m_Employer
            End Get
            Set(value As String)
                SetFieldValue(m_Employer, value, "Employer", True)
            End Set
        End Property

        Public Property Occupation As String
            Get
                Return m_Occupation
            End Get
            Set(value As String)
                SetFieldValue(m_Occupation, value, "Occupation", True)
            End Set
        End Property

        Public Property Details As String
            Get
                Return m_Details
            End Get
            Set(value As String)
                SetFieldValue(m_Details, value, "Details", True)
            End Set
        End Property

        ''' <summary>
        ''' PurchaseDate and BusinessStartedDate are the only date fields the serialization hooks
        ''' touch. An empty value is switched to its nothing state before writing and back to empty
        ''' afterwards.
        ''' </summary>
        Public Property PurchaseDate As InsDateTime
            Get
                Return m_PurchaseDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_PurchaseDate, value, "PurchaseDate", True)
            End Set
        End Property

        ''' <summary>
        ''' For every Integer field here, 0 is the default that EmitDefaultValue:=False omits. For
        ''' example, YearsWithPriorEmployer = 0 is not written and comes back as 0 after a round
        ''' trip.
        ''' </summary>
        Public Property YearsWithPriorEmployer As Integer
            Get
                Return m_YearsWithPriorEmployer
            End Get
            Set(value As Integer)
                SetFieldValue(m_YearsWithPriorEmployer, value, "YearsWithPriorEmployer", True)
            End Set
        End Property

        Public Property YearsWithCurrentEmployer As Integer
            Get
                Return m_YearsWithCurrentEmployer
            End Get
            Set(value As Integer)
                SetFieldValue(m_YearsWithCurrentEmployer, value, "YearsWithCurrentEmployer", True)
            End Set
        End Property

        Public Property YearsInCurrentOccupation As Integer
            Get
                Return m_YearsInCurrentOccupation
            End Get
            Set(value As Integer)
                SetFieldValue(m_YearsInCurrentOccupation, value, "YearsInCurrentOccupation", True)
            End Set
        End Property

        Public Property SpouseOccupation As String
            Get
                Return m_SpouseOccupation
            End Get
            Set(value As String)
                SetFieldValue(m_SpouseOccupation, value, "SpouseOccupation", True)
            End Set
        End Property

        Public Property SpouseEmployer As String
            Get
                Return m_SpouseEmployer
            End Get
            Set(value As String)
                SetFieldValue(m_SpouseEmployer, value, "SpouseEmployer", True)
            End Set
        End Property

        Public Property SpouseYearsWithCurrentEmployer As Integer
            Get
                Return m_SpouseYearsWithCurrentEmployer
            End Get
            Set(value As Integer)
                SetFieldValue(m_SpouseYearsWithCurrentEmployer, value, "SpouseYearsWithCurrentEmployer", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored in the sic column. Like the other blank-defaulted strings, it is nulled for
        ''' serialization when empty or whitespace.
        ''' </summary>
        Public Property StandardIndustrialClassification As String
            Get
                Return m_StandardIndustrialClassification
            End Get
            Set(value As String)
                SetFieldValue(m_StandardIndustrialClassification, value, "StandardIndustrialClassification", True)
            End Set
        End Property

        Public Property BusinessStartedDate As InsDateTime
            Get
                Return m_BusinessStartedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_BusinessStartedDate, value, "BusinessStartedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Only the id is held here; OccupationTypeId, SpouseOccupationTypeId, USCitizenTypeId and
        ''' EducationTypeId are plain integers with 0 omitted on serialization.
        ''' </summary>
        Public Property OccupationTypeId As Integer
            Get
                Return m_OccupationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_OccupationTypeId, value, "OccupationTypeId", True)
            End Set
        End Property

        Public Property SpouseOccupationTypeId As Integer
            Get
                Return m_SpouseOccupationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SpouseOccupationTypeId, value, "SpouseOccupationTypeId", True)
            End Set
        End Property

        Public Property USCitizenTypeId As Integer
            Get
                Return m_USCitizenTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_USCitizenTypeId, value, "USCitizenTypeId", True)
            End Set
        End Property

        Public Property SelfEmployedInfo As String
            Get
                Return m_SelfEmployedInfo
            End Get
            Set(value As String)
                SetFieldValue(m_SelfEmployedInfo, value, "SelfEmployedInfo", True)
            End Set
        End Property

        Public Property EducationTypeId As Integer
            Get
                Return m_EducationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_EducationTypeId, value, "EducationTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' False is the Boolean default, so an applicant who is not flagged is written without this
        ''' member and deserializes back to False.
        ''' </summary>
        Public Property FederalEmployee As Boolean
            Get
                Return m_FederalEmployee
            End Get
            Set(value As Boolean)
                SetFieldValue(m_FederalEmployee, value, "FederalEmployee", True)
            End Set
        End Property

        Public Property DoingBusinessAs As String
            Get
                Return m_DoingBusinessAs
            End Get
            Set(value As String)
                SetFieldValue(m_DoingBusinessAs, value, "DoingBusinessAs", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyHolder1 and PolicyHolder2 are independent flags mapped to separate columns.
        ''' Nothing in this class stops both, or neither, being set.
        ''' </summary>
        Public Property PolicyHolder1 As Boolean
            Get
                Return m_PolicyHolder1
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PolicyHolder1, value, "PolicyHolder1", True)
            End Set
        End Property

        Public Property PolicyHolder2 As Boolean
            Get
                Return m_PolicyHolder2
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PolicyHolder2, value, "PolicyHolder2", True)
            End Set
        End Property

        Public Property SameAsHome As Boolean
            Get
                Return m_SameAsHome
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SameAsHome, value, "SameAsHome", True)
            End Set
        End Property

        ''' <summary>
        ''' Backs added_policyimage_num. Together with DeletedImageNum it implements the
        ''' added/deleted image interface, and 0 in either is omitted from serialized output.
        ''' </summary>
        Public Overloads Property AddedImageNum As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        Public Overloads Property DeletedImageNum As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' SchoolName is handled by neither the constructor nor the serialization hooks. A new
        ''' instance therefore holds Nothing here, and a blank name is serialized as it stands.
        ''' </summary>
        Public Property SchoolName As String
            Get
                Return m_SchoolName
            End Get
            Set(value As String)
                SetFieldValue(m_SchoolName, value, "SchoolName", True)
            End Set
        End Property

        ''' <summary>
        ''' Guid.Empty is the default for this field, so an unassigned sync identifier is omitted
        ''' from serialized output.
        ''' </summary>
        Public Property PackageSyncIdentifier As Guid
            Get
                Return m_PackageSyncIdentifier
            End Get
            Set(value As Guid)
                SetFieldValue(m_PackageSyncIdentifier, value, "PackageSyncIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter reads the base-class field m_Address, while the setter assigns through
        ''' MyBase.Address. Any handling the base property performs on assignment therefore applies
        ''' here, instead of a local SetFieldValue call.
        ''' </summary>
        Public Overrides Property Address As Address
            Get
                Return m_Address
            End Get
            Set(ByVal value As Address)
                MyBase.Address = value
            End Set
        End Property

#End Region

#Region " Scorings Props "

        ''' <summary>
        ''' InsuranceScore and the other nested objects below have no DataField, so they are not
        ''' columns of the Applicant table. They reach serialization through their DataMember fields
        ''' and the Children registry.
        ''' </summary>
        Public Property InsuranceScore As InsuranceScore
            Get
                Return m_InsuranceScore
            End Get
            Set(value As InsuranceScore)
                SetFieldValue(m_InsuranceScore, value, "InsuranceScore", False)
            End Set
        End Property

        ''' <summary>
        ''' It uses pcadded_date to keep track of the date that credit score info was pushed in to the system
        ''' and applies it to quote during old quote conversion.
        ''' This will be the date credit score gets pushed in to the policy and any updates on an issued policy will
        ''' reflect pcadded_date as per XDate in the PC.
        ''' </summary>
        <LinkTable("ApplicantCreditScoreLink",
                   New String() {"policy_id", "policyimage_num", "applicant_num", "creditscore_num"},
                   New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property CreditScore As ThirdParty.CreditScore
            Get
                Return m_CreditScore
            End Get
            Set(value As ThirdParty.CreditScore)
                ' The link row for this score is keyed by policy_id, policyimage_num,
                ' applicant_num and creditscore_num. Unlike the other nested-object setters, this
                ' one passes True to SetFieldValue.
                SetFieldValue(m_CreditScore, value, "CreditScore", True)
            End Set
        End Property

        Public Property PriorAddress As Address
            Get
                Return m_PriorAddress
            End Get
            Set(value As Address)
                ' A second Address, separate from the inherited Address property; it has its own
                ' contract member and its own Children entry.
                SetFieldValue(m_PriorAddress, value, "PriorAddress", False)
            End Set
        End Property

        Public Property ResidenceInfo As ResidenceInfo
            Get
                Return m_ResidenceInfo
            End Get
            Set(value As ResidenceInfo)
                SetFieldValue(m_ResidenceInfo, value, "ResidenceInfo", False)
            End Set
        End Property

        ''' <summary>
        ''' Link table for tiering information (All LOBs)
        ''' </summary>
        ''' <remarks>
        ''' It is using pcadded_date as per the XDate in the PC
        ''' </remarks>
        <LinkTable("ApplicantTieringInfoLink",
                   New String() {"policy_id", "policyimage_num", "applicant_num", "tieringinfo_num"},
                   New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property TieringInformation As TieringInformation
            Get
                Return m_TieringInformation
            End Get
            Set(value As TieringInformation)
                ' Tiering data is linked per applicant through ApplicantTieringInfoLink, keyed
                ' with tieringinfo_num after applicant_num.
                SetFieldValue(m_TieringInformation, value, "TieringInformation", False)
            End Set
        End Property

        ''' <remarks>
        ''' It is using pcadded_date as per the XDate in the PC
        ''' </remarks>
        <LinkTable("ApplicantEmploymentLink",
                   New String() {"policy_id", "policyimage_num", "applicant_num", "employment_num"},
                   New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Employment As Employment
            Get
                Return m_Employment
            End Get
            Set(value As Employment)
                SetFieldValue(m_Employment, value, "Employment", False)
            End Set
        End Property

        ''' <summary>
        ''' Link table for LossHistories Collection class that encapsulates a list of Losshistories
        ''' </summary>
        ''' <remarks>
        ''' It is using pcadded_date as per the XDate in the PC
        ''' </remarks>
        <LinkTable("ApplicantLossHistoryLink",
                   New String() {"policy_id", "policyimage_num", "losshistory_num", "applicant_num"},
                   New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Overloads Property LossHistories As InsCollection(Of LossHistory)
            Get
                ' Created lazily so callers can add to the collection without a null check. In
                ' this link table's key list, losshistory_num comes before applicant_num, unlike
                ' the other link tables.
                If m_LossHistories Is Nothing Then
                    m_LossHistories = New InsCollection(Of LossHistory)()
                End If
                Return m_LossHistories
            End Get
            Set(value As InsCollection(Of LossHistory))
                SetFieldValue(m_LossHistories, value, "LossHistories", False)
            End Set
        End Property

        Public Property ThirdPartyData As ThirdPartyData
            Get
                ' A missing ThirdPartyData is created on first read, including after
                ' deserialization when none was sent.
                If (m_ThirdPartyData Is Nothing) Then
                    m_ThirdPartyData = New ThirdPartyData
                    ' Clears the new object's change state right away, so a plain read of the
                    ' property does not make the fresh default look like an edit.
                    m_ThirdPartyData.ResetIsChanged()
                End If

                Return m_ThirdPartyData
            End Get
            Set(value As ThirdPartyData)
                SetFieldValue(m_ThirdPartyData, value, "ThirdPartyData", False)
            End Set
        End Property

#End Region

#End Region

#Region " Member Variables "

        ''' <summary>
        ''' Each field carries two mappings: DataField names the database column, and DataMember
        ''' names the contract member. Because every DataMember sets EmitDefaultValue:=False,
        ''' Nothing, 0, False and Guid.Empty are left out of serialized output.
        ''' </summary>
        <DataField("applicant_num")>
        <DataMember(Name:="ApplicantNum", EmitDefaultValue:=False)>
        Protected m_ApplicantNum As IdValue

        <DataField("external_unit_identifier")>
        <DataMember(Name:="ExternalUnitId", EmitDefaultValue:=False)>
        Protected m_ExternalUnitId As String

        <DataField("applicant_display_num")>
        <DataMember(Name:="ApplicantDisplayNum", EmitDefaultValue:=False)>
        Protected m_ApplicantDisplayNum As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue

        <DataField("relationshiptype_id")>
        <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)>
        Protected m_RelationshipTypeId As Integer

        <DataField("employer")>
        <DataMember(Name:="Employer", EmitDefaultValue:=False)>
        Protected m_Employer As String

        <DataField("occupation")>
        <DataMember(Name:="Occupation", EmitDefaultValue:=False)>
        Protected m_Occupation As String

        <DataField("details")>
        <DataMember(Name:="Details", EmitDefaultValue:=False)>
        Protected m_Details As String

        <DataField("purchase_date")>
        <DataMember(Name:="PurchaseDate", EmitDefaultValue:=False)>
        Protected m_PurchaseDate As InsDateTime

        <DataField("yearsprioremployer")>
        <DataMember(Name:="YearsWithPriorEmployer", EmitDefaultValue:=False)>
        Protected m_YearsWithPriorEmployer As Integer

        <DataField("yearscurrentemployer")>
        <DataMember(Name:="YearsWithCurrentEmployer", EmitDefaultValue:=False)>
        Protected m_YearsWithCurrentEmployer As Integer

        <DataField("yearscurrentoccupation")>
        <DataMember(Name:="YearsInCurrentOccupation", EmitDefaultValue:=False)>
        Protected m_YearsInCurrentOccupation As Integer

        <DataField("spouse_occupation")>
        <DataMember(Name:="SpouseOccupation", EmitDefaultValue:=False)>
        Protected m_SpouseOccupation As String

        <DataField("spouse_employer")>
        <DataMember(Name:="SpouseEmployer", EmitDefaultValue:=False)>
        Protected m_SpouseEmployer As String

        <DataField("spouse_yearscurrentemployer")>
        <DataMember(Name:="SpouseYearsWithCurrentEmployer", EmitDefaultValue:=False)>
        Protected m_SpouseYearsWithCurrentEmployer As Integer

        <DataField("sic")>
        <DataMember(Name:="StandardIndustrialClassification", EmitDefaultValue:=False)>
        Protected m_StandardIndustrialClassification As String

        <DataField("businessstarted_date")>
        <DataMember(Name:="BusinessStartedDate", EmitDefaultValue:=False)>
        Protected m_BusinessStartedDate As InsDateTime

        <DataField("occupationtype_id")>
        <DataMember(Name:="OccupationTypeId", EmitDefaultValue:=False)>
        Protected m_OccupationTypeId As Integer

        <DataField("spouse_occupationtype_id")>
        <DataMember(Name:="SpouseOccupationTypeId", EmitDefaultValue:=False)>
        Protected m_SpouseOccupationTypeId As Integer

        <DataField("uscitizentype_id")>
        <DataMember(Name:="USCitizenTypeId", EmitDefaultValue:=False)>
        Protected m_USCitizenTypeId As Integer

        <DataField("self_employed_info")>
        <DataMember(Name:="SelfEmployedInfo", EmitDefaultValue:=False)>
        Protected m_SelfEmployedInfo As String

        <DataField("educationtype_id")>
        <DataMember(Name:="EducationTypeId", EmitDefaultValue:=False)>
        Protected m_EducationTypeId As Integer

        <DataField("is_federal_employee")>
        <DataMember(Name:="FederalEmployee", EmitDefaultValue:=False)>
        Protected m_FederalEmployee As Boolean

        <DataField("doing_business_as")>
        <DataMember(Name:="DoingBusinessAs", EmitDefaultValue:=False)>
        Protected m_DoingBusinessAs As String

        <DataField("ispolicyholder1")>
        <DataMember(Name:="PolicyHolder1", EmitDefaultValue:=False)>
        Protected m_PolicyHolder1 As Boolean

        <DataField("ispolicyholder2")>
        <DataMember(Name:="PolicyHolder2", EmitDefaultValue:=False)>
        Protected m_PolicyHolder2 As Boolean

        <DataField("same_as_home")>
        <DataMember(Name:="SameAsHome", EmitDefaultValue:=False)>
        Protected m_SameAsHome As Boolean

        <DataField("added_policyimage_num")>
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer

        <DataField("deleted_policyimage_num")>
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer

        <DataField("school_name")>
        <DataMember(Name:="SchoolName", EmitDefaultValue:=False)>
        Protected m_SchoolName As String

        <DataField("Package_Sync_Identifier")>
        <DataMember(Name:="PackageSyncIdentifier", EmitDefaultValue:=False)>
        Protected m_PackageSyncIdentifier As Guid

        ''' <summary>
        ''' These nested-object fields have a DataMember but no DataField, so they travel in
        ''' serialized form without mapping to a column of the Applicant table.
        ''' </summary>
        <DataMember(Name:="InsuranceScore", EmitDefaultValue:=False)>
        Protected m_InsuranceScore As InsuranceScore

        <DataMember(Name:="CreditScore", EmitDefaultValue:=False)>
        Protected m_CreditScore As ThirdParty.CreditScore

        <DataMember(Name:="PriorAddress", EmitDefaultValue:=False)>
        Protected m_PriorAddress As Address

        <DataMember(Name:="ResidenceInfo", EmitDefaultValue:=False)>
        Protected m_ResidenceInfo As ResidenceInfo

        <DataMember(Name:="TieringInformation", EmitDefaultValue:=False)>
        Protected m_TieringInformation As TieringInformation

        <DataMember(Name:="Employment", EmitDefaultValue:=False)>
        Protected m_Employment As Employment

        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
        Protected m_ThirdPartyData As ThirdParty.ThirdPartyData

        ''' <summary>
        ''' Has no DataMember and is NonSerialized, so the registry never travels with the object.
        ''' After deserialization it is rebuilt on the first read of Children.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of Applicant)
        <DataMember(Name:="LossHistories", EmitDefaultValue:=False)>
        Protected m_LossHistories As InsCollection(Of LossHistory)

#End Region

        ''' <summary>
        ''' Runs just before serialization. It turns empty or whitespace-only strings into Nothing
        ''' so EmitDefaultValue:=False omits them, which keeps the serialized form smaller. For
        ''' example, Employer = "   " becomes Nothing here, is not written, and becomes "" in
        ''' OnSerializedMethod, so the whitespace is not kept on the live object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'For the serialized object, will return null for empty strings
            If String.IsNullOrWhiteSpace(m_ExternalUnitId) Then m_ExternalUnitId = Nothing

            If String.IsNullOrWhiteSpace(m_Employer) Then m_Employer = Nothing
            If String.IsNullOrWhiteSpace(m_Occupation) Then m_Occupation = Nothing
            If String.IsNullOrWhiteSpace(m_Details) Then m_Details = Nothing
            If String.IsNullOrWhiteSpace(m_SpouseOccupation) Then m_SpouseOccupation = Nothing
            If String.IsNullOrWhiteSpace(m_SpouseEmployer) Then m_SpouseEmployer = Nothing
            If String.IsNullOrWhiteSpace(m_StandardIndustrialClassification) Then m_StandardIndustrialClassification = Nothing
            If String.IsNullOrWhiteSpace(m_SelfEmployedInfo) Then m_SelfEmployedInfo = Nothing
            If String.IsNullOrWhiteSpace(m_DoingBusinessAs) Then m_DoingBusinessAs = Nothing

            ' These calls assume both date fields hold an InsDateTime. IsEmpty chooses whether the
            ' value is switched to its nothing state for the write.
            If m_PurchaseDate.IsEmpty Then m_PurchaseDate.SetToNothing()
            If m_BusinessStartedDate.IsEmpty Then m_BusinessStartedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after serialization and undoes the nulling from OnSerializingMethod, so the live
        ''' object again holds empty strings and empty dates for database code.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'For the existing object, will INVERT THE NULL to empty string, so that
            'Code serializing to the database or elsewhere will work correctly withOUT
            'side effects. 
            If m_ExternalUnitId Is Nothing Then m_ExternalUnitId = String.Empty
            If m_Employer Is Nothing Then m_Employer = String.Empty
            If m_Occupation Is Nothing Then m_Occupation = String.Empty
            If m_Details Is Nothing Then m_Details = String.Empty
            If m_SpouseOccupation Is Nothing Then m_SpouseOccupation = String.Empty
            If m_SpouseEmployer Is Nothing Then m_SpouseEmployer = String.Empty
            If m_StandardIndustrialClassification Is Nothing Then m_StandardIndustrialClassification = String.Empty
            If m_SelfEmployedInfo Is Nothing Then m_SelfEmployedInfo = String.Empty
            If m_DoingBusinessAs Is Nothing Then m_DoingBusinessAs = String.Empty

            ' Mirrors the date handling in OnSerializingMethod, so a date that was empty before
            ' serialization is empty again afterwards.
            If m_PurchaseDate.IsNothing Then m_PurchaseDate.SetToEmpty()
            If m_BusinessStartedDate.IsNothing Then m_BusinessStartedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members omitted from the stream arrive as Nothing, and the constructor does not run for
        ''' deserialized objects. This hook restores the same empty-string and empty-date state that
        ''' the constructor and OnSerializedMethod give.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'For the existing object, will INVERT THE NULL to empty string, so that
            'Code serializing to the database or elsewhere will work correctly withOUT
            'side effects. 
            If m_ExternalUnitId Is Nothing Then m_ExternalUnitId = String.Empty
            If m_Employer Is Nothing Then m_Employer = String.Empty
            If m_Occupation Is Nothing Then m_Occupation = String.Empty
            If m_Details Is Nothing Then m_Details = String.Empty
            If m_SpouseOccupation Is Nothing Then m_SpouseOccupation = String.Empty
            If m_SpouseEmployer Is Nothing Then m_SpouseEmployer = String.Empty
            If m_StandardIndustrialClassification Is Nothing Then m_StandardIndustrialClassification = String.Empty
            If m_SelfEmployedInfo Is Nothing Then m_SelfEmployedInfo = String.Empty
            If m_DoingBusinessAs Is Nothing Then m_DoingBusinessAs = String.Empty

            If m_PurchaseDate.IsNothing Then m_PurchaseDate.SetToEmpty()
            If m_BusinessStartedDate.IsNothing Then m_BusinessStartedDate.SetToEmpty()
        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' Built once per instance and cached in m_Children. It is layered over MyBase.Children so
        ''' the base entity's entries stay available alongside the applicant's own.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of Applicant)(MyBase.Children)
                    ' Each entry pairs the property name with a getter and setter lambda for that
                    ' child. Reading LossHistories or ThirdPartyData through the registry goes
                    ' through their lazy getters, so those objects are created if they were
                    ' missing.
                    m_Children.Add(Of InsuranceScore)("InsuranceScore", Function(x) x.InsuranceScore, Sub(x, y) x.InsuranceScore = y)
                    m_Children.Add(Of Diamond.Common.Objects.ThirdParty.CreditScore)("CreditScore", Function(x) x.CreditScore, Sub(x, y) x.CreditScore = y)
                    m_Children.Add(Of Address)("PriorAddress", Function(x) x.PriorAddress, Sub(x, y) x.PriorAddress = y)
                    m_Children.Add(Of ResidenceInfo)("ResidenceInfo", Function(x) x.ResidenceInfo, Sub(x, y) x.ResidenceInfo = y)
                    m_Children.Add(Of TieringInformation)("TieringInformation", Function(x) x.TieringInformation, Sub(x, y) x.TieringInformation = y)
                    m_Children.Add(Of Employment)("Employment", Function(x) x.Employment, Sub(x, y) x.Employment = y)
                    m_Children.Add(Of InsCollection(Of LossHistory))("LossHistories", Function(x) x.LossHistories, Sub(x, y) x.LossHistories = y)
                    m_Children.Add(Of Diamond.Common.Objects.ThirdParty.ThirdPartyData)("ThirdPartyData", Function(x) x.ThirdPartyData, Sub(x, y) x.ThirdPartyData = y)
                End If
                ' The same registry instance is returned on later reads; entries added here are
                ' not rebuilt unless m_Children is lost, as happens after deserialization.
                Return m_Children
            End Get
        End Property

#End Region

    End Class

End Namespace
