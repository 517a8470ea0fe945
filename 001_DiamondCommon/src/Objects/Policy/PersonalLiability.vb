Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.Policy

    ''' <summary>
    ''' One row of the PersonalLiability table, keyed by policy_id, policyimage_num and
    ''' personalliability_num. Each DataField names the column for its field, and each DataMember
    ''' names the element in the service message. The DataMember names and the contract namespace
    ''' are shared with the other end of the service. Renaming a field or property is harmless, but
    ''' changing a Name or the namespace stops messages from matching peers that still use the old
    ''' one.
    ''' </summary>
    <Serializable()>
    <KnownType(GetType(ThirdParty.ChoicePointTransmission))>
    <KnownType(GetType(Coverage))>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PersonalLiability", "", New String() {"policy_id", "policyimage_num", "personalliability_num"})>
    Public Class PersonalLiability
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithUnitNum
        Implements Interfaces.IPDetObjWithPackageUnitNum
        Implements Interfaces.IObjWithLinkNumber
        Implements Interfaces.IPDetObjWithTerritoryNum

#Region " Constructors "

        ''' <summary>
        ''' Returns the name used for the key field in DataMember and SetFieldValue, not the public
        ''' property name, which is UnitNum. This method and ParentUnitNumFieldName must keep
        ''' pointing at the same member as the personalliability_num key column.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            ' The name is returned as a literal rather than read from the DataMember attribute, so
            ' renaming that attribute's Name leaves this string behind unless it is edited by hand
            ' as well.
            Return "PersonalLiabilityNum"
        End Function

        ''' <summary>
        ''' Must match the DataField column on m_PersonalLiabilityNum and the third key column in
        ''' the class's DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            ' This is also a hand-written literal. A column rename made only in the DataField or
            ' DataTable attribute would leave this method returning the old column name.
            Return "personalliability_num"
        End Function

        Public Sub SetParentNums(ParentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Starts the listed text fields as String.Empty so callers can read them without a Nothing
        ''' check. Deserialization skips this constructor, and OnDeserializedMethod sets the same
        ''' fields instead.
        ''' </summary>
        Public Sub New()
            ' The fields are assigned directly, not through the properties, so SetFieldValue is
            ' never called while the object is being built. The order here matches the order of
            ' the lists in the three serialization methods, which makes the four places easier to
            ' compare when a string member is added.
            m_IncidentalBusinessPursuits = String.Empty
            m_HomeBasedBusinessDescription = String.Empty
            m_DesignatedProductsDescription = String.Empty
            m_DesignatedOperationsDescription = String.Empty
            m_SpecifiedBusinessActivitiesDescription = String.Empty
            m_SpecifiedFarmActivitiesDescription = String.Empty
            m_LinkNumber = String.Empty
            m_BusinessActivitiesNotOwned = String.Empty
            m_OfficeProfessionalSchoolStudioOcc = String.Empty
            m_FarmActivities = String.Empty
            m_DesignatedDriverDescription = String.Empty
            m_DesignatedVehicleWatercraftDescription = String.Empty
            m_PrimaryPolicyNumber = String.Empty
            m_UnderlyingPolicyNumber = String.Empty
            m_AddressText = String.Empty
            ' Only strings are set here. Integer, Boolean and Decimal fields keep the language
            ' defaults of 0 and False, EffectiveDate is not assigned, and the two child objects
            ' and the two IdValue keys stay Nothing until their getters first run.
            m_ExtendedPropertiesXml = String.Empty
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Third part of the table key. The getter below never returns Nothing.
        ''' </summary>
        <DataField("personalliability_num")>
        <DataMember(Name:="PersonalLiabilityNum", EmitDefaultValue:=False)>
        Protected m_PersonalLiabilityNum As IdValue
        ''' <summary>
        ''' Callers that hold the object as IPDetObjWithUnitNum read and write the
        ''' personalliability_num key through this property. On a new object the first read returns
        ''' a fresh IdValue, and every later read returns that same instance.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                ' The first read creates the IdValue by assigning the field directly, outside
                ' SetFieldValue.
                If m_PersonalLiabilityNum Is Nothing Then
                    ' This creation skips SetFieldValue, so whatever that method does on a set is
                    ' not done for this first read.
                    m_PersonalLiabilityNum = New IdValue
                End If
                ' The stored instance is returned rather than a copy made here, so changes made on
                ' the returned IdValue land in this field without a call to the setter.
                Return m_PersonalLiabilityNum
            End Get
            Set(value As IdValue)
                ' Every setter passes the DataMember name to SetFieldValue, which here differs
                ' from the property name, UnitNum. TerritoryNum below is the other case where the
                ' two differ.
                SetFieldValue(m_PersonalLiabilityNum, value, "PersonalLiabilityNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Both the column and the member keep the personalliability prefix, while the property is
        ''' named DisplayNum to match the IPDetObjWithDisplayNum member it implements.
        ''' </summary>
        <DataField("personalliability_display_num")>
        <DataMember(Name:="PersonalLiabilityDisplayNum", EmitDefaultValue:=False)>
        Protected m_PersonalLiabilityDisplayNum As Integer
        ''' <summary>
        ''' Integer cannot be Nothing, so unlike UnitNum this getter needs no lazy creation and
        ''' returns 0 until a value is set or read in.
        ''' </summary>
        Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_PersonalLiabilityDisplayNum
            End Get
            Set(value As Integer)
                ' The name passed is the DataMember name PersonalLiabilityDisplayNum, not the
                ' property name DisplayNum, following the rule that each setter passes the member
                ' name.
                SetFieldValue(m_PersonalLiabilityDisplayNum, value, "PersonalLiabilityDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The type is held only as an Integer id. This class has no lookup for what each id means
        ''' and no check on its range.
        ''' </summary>
        <DataField("personalliabilitytype_id")>
        <DataMember(Name:="PersonalLiabilityTypeId", EmitDefaultValue:=False)>
        Protected m_PersonalLiabilityTypeId As Integer
        Public Property PersonalLiabilityTypeId As Integer
            Get
                Return m_PersonalLiabilityTypeId
            End Get
            Set(value As Integer)
                ' The setter, like every setter below it, does no range or format check of its own
                ' and hands the value straight to SetFieldValue.
                SetFieldValue(m_PersonalLiabilityTypeId, value, "PersonalLiabilityTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Leaving out a default value loses nothing for Boolean, Integer and Decimal members. A
        ''' False flag or a zero amount is not written, and the receiver's field starts at that same
        ''' default because no constructor runs.
        ''' </summary>
        <DataField("farm")>
        <DataMember(Name:="Farm", EmitDefaultValue:=False)>
        Protected m_Farm As Boolean
        ''' <summary>
        ''' Nothing in this class ties this flag to FarmActivities, SpecifiedFarmActivities or the
        ''' farm premium members. Setting one of them leaves the others as they were.
        ''' </summary>
        Public Property Farm As Boolean
            Get
                Return m_Farm
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Farm, value, "Farm", True)
            End Set
        End Property

        ''' <summary>
        ''' The column abbreviates to res_bus while the member and property spell out
        ''' ResidentBusinessChildCare. Its premium member puts Premium first,
        ''' PremiumResidentBusinessChildCare, unlike most premium members, which end in Premium.
        ''' </summary>
        <DataField("res_bus_child_care")>
        <DataMember(Name:="ResidentBusinessChildCare", EmitDefaultValue:=False)>
        Protected m_ResidentBusinessChildCare As Boolean
        Public Property ResidentBusinessChildCare As Boolean
            Get
                Return m_ResidentBusinessChildCare
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ResidentBusinessChildCare, value, "ResidentBusinessChildCare", True)
            End Set
        End Property

        ''' <summary>
        ''' The flag is linked to DesignatedProductsDescription and DesignatedProductsPremium by
        ''' name only. The class keeps no rule between them, so a True flag with an empty
        ''' description is accepted.
        ''' </summary>
        <DataField("designated_products")>
        <DataMember(Name:="DesignatedProducts", EmitDefaultValue:=False)>
        Protected m_DesignatedProducts As Boolean
        Public Property DesignatedProducts As Boolean
            Get
                Return m_DesignatedProducts
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DesignatedProducts, value, "DesignatedProducts", True)
            End Set
        End Property

        ''' <summary>
        ''' This has the same name-only pairing as DesignatedProducts, with its own description and
        ''' premium members and no check that they agree.
        ''' </summary>
        <DataField("designated_operations")>
        <DataMember(Name:="DesignatedOperations", EmitDefaultValue:=False)>
        Protected m_DesignatedOperations As Boolean
        Public Property DesignatedOperations As Boolean
            Get
                Return m_DesignatedOperations
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DesignatedOperations, value, "DesignatedOperations", True)
            End Set
        End Property

        ''' <summary>
        ''' This is an Integer, not a Boolean like the flags around it, so it can hold any whole
        ''' number. BusinessActivitiesCheck, further down, is a separate Boolean member with its own
        ''' column.
        ''' </summary>
        <DataField("business_activities")>
        <DataMember(Name:="BusinessActivities", EmitDefaultValue:=False)>
        Protected m_BusinessActivities As Integer
        Public Property BusinessActivities As Integer
            Get
                Return m_BusinessActivities
            End Get
            Set(value As Integer)
                SetFieldValue(m_BusinessActivities, value, "BusinessActivities", True)
            End Set
        End Property

        ''' <summary>
        ''' The flag has a description and a premium member under related names. None of the three
        ''' is derived from another.
        ''' </summary>
        <DataField("specified_business_activities")>
        <DataMember(Name:="SpecifiedBusinessActivities", EmitDefaultValue:=False)>
        Protected m_SpecifiedBusinessActivities As Boolean
        Public Property SpecifiedBusinessActivities As Boolean
            Get
                Return m_SpecifiedBusinessActivities
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SpecifiedBusinessActivities, value, "SpecifiedBusinessActivities", True)
            End Set
        End Property

        ''' <summary>
        ''' The naming pattern is the same as for SpecifiedBusinessActivities: flag, description and
        ''' premium are three independent members, each with its own column.
        ''' </summary>
        <DataField("specified_farm_activities")>
        <DataMember(Name:="SpecifiedFarmActivities", EmitDefaultValue:=False)>
        Protected m_SpecifiedFarmActivities As Boolean
        Public Property SpecifiedFarmActivities As Boolean
            Get
                Return m_SpecifiedFarmActivities
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SpecifiedFarmActivities, value, "SpecifiedFarmActivities", True)
            End Set
        End Property

        ''' <summary>
        ''' On a new object this text starts as String.Empty. It has its own receipts and premium
        ''' members under separate columns.
        ''' </summary>
        <DataField("incidental_business_pursuits")>
        <DataMember(Name:="IncidentalBusinessPursuits", EmitDefaultValue:=False)>
        Protected m_IncidentalBusinessPursuits As String
        Public Property IncidentalBusinessPursuits As String
            Get
                Return m_IncidentalBusinessPursuits
            End Get
            Set(value As String)
                ' No Nothing check is made here. If SetFieldValue stores Nothing, the field stays
                ' Nothing until the next serialization or deserialization pass turns it into
                ' String.Empty.
                SetFieldValue(m_IncidentalBusinessPursuits, value, "IncidentalBusinessPursuits", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the text that goes with the Integer HomeBasedBusiness member. It is one of the
        ''' strings that is dropped from the message when blank.
        ''' </summary>
        <DataField("home_based_business_description")>
        <DataMember(Name:="HomeBasedBusinessDescription", EmitDefaultValue:=False)>
        Protected m_HomeBasedBusinessDescription As String
        Public Property HomeBasedBusinessDescription As String
            Get
                Return m_HomeBasedBusinessDescription
            End Get
            Set(value As String)
                SetFieldValue(m_HomeBasedBusinessDescription, value, "HomeBasedBusinessDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Its premium member is named PremiumAllOther, with Premium first, like
        ''' PremiumResidentBusinessChildCare.
        ''' </summary>
        <DataField("all_other")>
        <DataMember(Name:="AllOther", EmitDefaultValue:=False)>
        Protected m_AllOther As Boolean
        Public Property AllOther As Boolean
            Get
                Return m_AllOther
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AllOther, value, "AllOther", True)
            End Set
        End Property

        ''' <summary>
        ''' No premium, receipts or description member in this class carries this flag's name.
        ''' </summary>
        <DataField("lead_liability")>
        <DataMember(Name:="LeadLiability", EmitDefaultValue:=False)>
        Protected m_LeadLiability As Boolean
        Public Property LeadLiability As Boolean
            Get
                Return m_LeadLiability
            End Get
            Set(value As Boolean)
                SetFieldValue(m_LeadLiability, value, "LeadLiability", True)
            End Set
        End Property

        ''' <summary>
        ''' This flag's premium is kept in CareOfOthersPremium, under its own column.
        ''' </summary>
        <DataField("care_of_others")>
        <DataMember(Name:="CareOfOthers", EmitDefaultValue:=False)>
        Protected m_CareOfOthers As Boolean
        Public Property CareOfOthers As Boolean
            Get
                Return m_CareOfOthers
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CareOfOthers, value, "CareOfOthers", True)
            End Set
        End Property

        ''' <summary>
        ''' The description is kept apart from the DesignatedProducts flag. Blank or whitespace-only
        ''' text is not written to the message.
        ''' </summary>
        <DataField("designated_products_description")>
        <DataMember(Name:="DesignatedProductsDescription", EmitDefaultValue:=False)>
        Protected m_DesignatedProductsDescription As String
        Public Property DesignatedProductsDescription As String
            Get
                Return m_DesignatedProductsDescription
            End Get
            Set(value As String)
                SetFieldValue(m_DesignatedProductsDescription, value, "DesignatedProductsDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' This follows the same rules as DesignatedProductsDescription: it starts as String.Empty
        ''' and is dropped from the message when blank.
        ''' </summary>
        <DataField("designated_operations_description")>
        <DataMember(Name:="DesignatedOperationsDescription", EmitDefaultValue:=False)>
        Protected m_DesignatedOperationsDescription As String
        Public Property DesignatedOperationsDescription As String
            Get
                Return m_DesignatedOperationsDescription
            End Get
            Set(value As String)
                SetFieldValue(m_DesignatedOperationsDescription, value, "DesignatedOperationsDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' This text is one of the seventeen fields handled by all three serialization methods.
        ''' </summary>
        <DataField("specified_business_activities_description")>
        <DataMember(Name:="SpecifiedBusinessActivitiesDescription", EmitDefaultValue:=False)>
        Protected m_SpecifiedBusinessActivitiesDescription As String
        Public Property SpecifiedBusinessActivitiesDescription As String
            Get
                Return m_SpecifiedBusinessActivitiesDescription
            End Get
            Set(value As String)
                SetFieldValue(m_SpecifiedBusinessActivitiesDescription, value, "SpecifiedBusinessActivitiesDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' This text is handled the same way as the business activities description above, under
        ''' its own column.
        ''' </summary>
        <DataField("specified_farm_activities_description")>
        <DataMember(Name:="SpecifiedFarmActivitiesDescription", EmitDefaultValue:=False)>
        Protected m_SpecifiedFarmActivitiesDescription As String
        Public Property SpecifiedFarmActivitiesDescription As String
            Get
                Return m_SpecifiedFarmActivitiesDescription
            End Get
            Set(value As String)
                SetFieldValue(m_SpecifiedFarmActivitiesDescription, value, "SpecifiedFarmActivitiesDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' An Integer, like BusinessActivities, so it can carry more than two states.
        ''' HomeBasedBusinessDescription holds the matching text.
        ''' </summary>
        <DataField("home_based_business")>
        <DataMember(Name:="HomeBasedBusiness", EmitDefaultValue:=False)>
        Protected m_HomeBasedBusiness As Integer
        Public Property HomeBasedBusiness As Integer
            Get
                Return m_HomeBasedBusiness
            End Get
            Set(value As Integer)
                SetFieldValue(m_HomeBasedBusiness, value, "HomeBasedBusiness", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps receipt amounts exact in base ten. For example, 1234.56 is held as exactly
        ''' 1234.56, without binary rounding.
        ''' </summary>
        <DataField("home_based_business_receipts")>
        <DataMember(Name:="HomeBasedBusinessReceipts", EmitDefaultValue:=False)>
        Protected m_HomeBasedBusinessReceipts As Decimal
        Public Property HomeBasedBusinessReceipts As Decimal
            Get
                Return m_HomeBasedBusinessReceipts
            End Get
            Set(value As Decimal)
                SetFieldValue(m_HomeBasedBusinessReceipts, value, "HomeBasedBusinessReceipts", True)
            End Set
        End Property

        ''' <summary>
        ''' This is a receipts amount, separate from CustomFarmingReceiptsPremium. Nothing here
        ''' computes one from the other.
        ''' </summary>
        <DataField("custom_farming_receipts")>
        <DataMember(Name:="CustomFarmingReceipts", EmitDefaultValue:=False)>
        Protected m_CustomFarmingReceipts As Decimal
        Public Property CustomFarmingReceipts As Decimal
            Get
                Return m_CustomFarmingReceipts
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CustomFarmingReceipts, value, "CustomFarmingReceipts", True)
            End Set
        End Property

        ''' <summary>
        ''' As with the other receipts fields, the premium for this amount is a separate member, and
        ''' this class does no arithmetic between them.
        ''' </summary>
        <DataField("incidental_business_pursuits_receipts")>
        <DataMember(Name:="IncidentalBusinessPursuitsReceipts", EmitDefaultValue:=False)>
        Protected m_IncidentalBusinessPursuitsReceipts As Decimal
        Public Property IncidentalBusinessPursuitsReceipts As Decimal
            Get
                Return m_IncidentalBusinessPursuitsReceipts
            End Get
            Set(value As Decimal)
                SetFieldValue(m_IncidentalBusinessPursuitsReceipts, value, "IncidentalBusinessPursuitsReceipts", True)
            End Set
        End Property

        ''' <summary>
        ''' The acreage is held in whole units only, as an Integer.
        ''' </summary>
        <DataField("acreage")>
        <DataMember(Name:="Acreage", EmitDefaultValue:=False)>
        Protected m_Acreage As Integer
        Public Property Acreage As Integer
            Get
                Return m_Acreage
            End Get
            Set(value As Integer)
                SetFieldValue(m_Acreage, value, "Acreage", True)
            End Set
        End Property

        ''' <summary>
        ''' The column is spelled linknumber, with no underscore. The property is the LinkNumber
        ''' member of IObjWithLinkNumber, so code working through that interface reads this same
        ''' field.
        ''' </summary>
        <DataField("linknumber")>
        <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)>
        Protected m_LinkNumber As String
        Public Property LinkNumber As String Implements Interfaces.IObjWithLinkNumber.LinkNumber
            Get
                Return m_LinkNumber
            End Get
            Set(value As String)
                SetFieldValue(m_LinkNumber, value, "LinkNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' This text sits beside the Decimal BusinessActivitiesNotOwnedPremium, and each is stored
        ''' in its own column.
        ''' </summary>
        <DataField("business_activities_not_owned")>
        <DataMember(Name:="BusinessActivitiesNotOwned", EmitDefaultValue:=False)>
        Protected m_BusinessActivitiesNotOwned As String
        Public Property BusinessActivitiesNotOwned As String
            Get
                Return m_BusinessActivitiesNotOwned
            End Get
            Set(value As String)
                SetFieldValue(m_BusinessActivitiesNotOwned, value, "BusinessActivitiesNotOwned", True)
            End Set
        End Property

        ''' <summary>
        ''' Member and column both end in the abbreviation Occ/occ. The Boolean Office,
        ''' Professional, PrivateSchool and StudioOccupancy members are separate fields, and this
        ''' class does not derive this text from them.
        ''' </summary>
        <DataField("office_professional_school_studio_occ")>
        <DataMember(Name:="OfficeProfessionalSchoolStudioOcc", EmitDefaultValue:=False)>
        Protected m_OfficeProfessionalSchoolStudioOcc As String
        Public Property OfficeProfessionalSchoolStudioOcc As String
            Get
                Return m_OfficeProfessionalSchoolStudioOcc
            End Get
            Set(value As String)
                SetFieldValue(m_OfficeProfessionalSchoolStudioOcc, value, "OfficeProfessionalSchoolStudioOcc", True)
            End Set
        End Property

        ''' <summary>
        ''' This is farm activity text with its own premium member, FarmActivitiesPremium. It is
        ''' dropped from the message when blank.
        ''' </summary>
        <DataField("farm_activities")>
        <DataMember(Name:="FarmActivities", EmitDefaultValue:=False)>
        Protected m_FarmActivities As String
        Public Property FarmActivities As String
            Get
                Return m_FarmActivities
            End Get
            Set(value As String)
                SetFieldValue(m_FarmActivities, value, "FarmActivities", True)
            End Set
        End Property

        ''' <summary>
        ''' The column abbreviates to numofemployees while the member and property spell out
        ''' NumberOfEmployees. The premium column keeps the same abbreviation.
        ''' </summary>
        <DataField("numofemployees")>
        <DataMember(Name:="NumberOfEmployees", EmitDefaultValue:=False)>
        Protected m_NumberOfEmployees As Integer
        Public Property NumberOfEmployees As Integer
            Get
                Return m_NumberOfEmployees
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfEmployees, value, "NumberOfEmployees", True)
            End Set
        End Property

        ''' <summary>
        ''' This is a plain flag mapped to its own column, with no paired text or premium member in
        ''' this class.
        ''' </summary>
        <DataField("additional_farm_premises_buildings")>
        <DataMember(Name:="AdditionalFarmPremisesBuildings", EmitDefaultValue:=False)>
        Protected m_AdditionalFarmPremisesBuildings As Boolean
        Public Property AdditionalFarmPremisesBuildings As Boolean
            Get
                Return m_AdditionalFarmPremisesBuildings
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AdditionalFarmPremisesBuildings, value, "AdditionalFarmPremisesBuildings", True)
            End Set
        End Property

        ''' <summary>
        ''' This Boolean is distinct from the Integer BusinessActivities. The two have separate
        ''' columns and separate members.
        ''' </summary>
        <DataField("business_activities_check")>
        <DataMember(Name:="BusinessActivitiesCheck", EmitDefaultValue:=False)>
        Protected m_BusinessActivitiesCheck As Boolean
        Public Property BusinessActivitiesCheck As Boolean
            Get
                Return m_BusinessActivitiesCheck
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BusinessActivitiesCheck, value, "BusinessActivitiesCheck", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium that goes with the BusinessActivitiesNotOwned text.
        ''' </summary>
        <DataField("business_activities_not_owned_premium")>
        <DataMember(Name:="BusinessActivitiesNotOwnedPremium", EmitDefaultValue:=False)>
        Protected m_BusinessActivitiesNotOwnedPremium As Decimal
        Public Property BusinessActivitiesNotOwnedPremium As Decimal
            Get
                Return m_BusinessActivitiesNotOwnedPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_BusinessActivitiesNotOwnedPremium, value, "BusinessActivitiesNotOwnedPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium that goes with the CareOfOthers flag. It is stored whatever the flag holds,
        ''' since this class does not check one against the other.
        ''' </summary>
        <DataField("care_of_others_premium")>
        <DataMember(Name:="CareOfOthersPremium", EmitDefaultValue:=False)>
        Protected m_CareOfOthersPremium As Decimal
        Public Property CareOfOthersPremium As Decimal
            Get
                Return m_CareOfOthersPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CareOfOthersPremium, value, "CareOfOthersPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The flag that goes with CustomFarmingReceipts and CustomFarmingReceiptsPremium. This
        ''' class checks no rule among the three.
        ''' </summary>
        <DataField("custom_farming")>
        <DataMember(Name:="CustomFarming", EmitDefaultValue:=False)>
        Protected m_CustomFarming As Boolean
        Public Property CustomFarming As Boolean
            Get
                Return m_CustomFarming
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CustomFarming, value, "CustomFarming", True)
            End Set
        End Property

        ''' <summary>
        ''' The name ends in ReceiptsPremium because it is the premium on the custom farming
        ''' receipts amount, which is a separate member.
        ''' </summary>
        <DataField("custom_farming_receipts_premium")>
        <DataMember(Name:="CustomFarmingReceiptsPremium", EmitDefaultValue:=False)>
        Protected m_CustomFarmingReceiptsPremium As Decimal
        Public Property CustomFarmingReceiptsPremium As Decimal
            Get
                Return m_CustomFarmingReceiptsPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CustomFarmingReceiptsPremium, value, "CustomFarmingReceiptsPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' A flag with a paired description, DesignatedDriverDescription, and no premium member in
        ''' this class.
        ''' </summary>
        <DataField("designated_driver")>
        <DataMember(Name:="DesignatedDriver", EmitDefaultValue:=False)>
        Protected m_DesignatedDriver As Boolean
        Public Property DesignatedDriver As Boolean
            Get
                Return m_DesignatedDriver
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DesignatedDriver, value, "DesignatedDriver", True)
            End Set
        End Property

        ''' <summary>
        ''' This text is dropped from the message when blank, and it starts as String.Empty on a new
        ''' object.
        ''' </summary>
        <DataField("designated_driver_description")>
        <DataMember(Name:="DesignatedDriverDescription", EmitDefaultValue:=False)>
        Protected m_DesignatedDriverDescription As String
        Public Property DesignatedDriverDescription As String
            Get
                Return m_DesignatedDriverDescription
            End Get
            Set(value As String)
                SetFieldValue(m_DesignatedDriverDescription, value, "DesignatedDriverDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium for designated operations, kept apart from the flag and its description.
        ''' </summary>
        <DataField("designated_operations_premium")>
        <DataMember(Name:="DesignatedOperationsPremium", EmitDefaultValue:=False)>
        Protected m_DesignatedOperationsPremium As Decimal
        Public Property DesignatedOperationsPremium As Decimal
            Get
                Return m_DesignatedOperationsPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_DesignatedOperationsPremium, value, "DesignatedOperationsPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium for designated products, kept apart from the flag and its description.
        ''' </summary>
        <DataField("designated_products_premium")>
        <DataMember(Name:="DesignatedProductsPremium", EmitDefaultValue:=False)>
        Protected m_DesignatedProductsPremium As Decimal
        Public Property DesignatedProductsPremium As Decimal
            Get
                Return m_DesignatedProductsPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_DesignatedProductsPremium, value, "DesignatedProductsPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' A flag paired by name with DesignatedVehicleWatercraftDescription.
        ''' </summary>
        <DataField("designated_vehicle_watercraft")>
        <DataMember(Name:="DesignatedVehicleWatercraft", EmitDefaultValue:=False)>
        Protected m_DesignatedVehicleWatercraft As Boolean
        Public Property DesignatedVehicleWatercraft As Boolean
            Get
                Return m_DesignatedVehicleWatercraft
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DesignatedVehicleWatercraft, value, "DesignatedVehicleWatercraft", True)
            End Set
        End Property

        ''' <summary>
        ''' This text is one of the strings that the serialization methods switch between blank and
        ''' Nothing.
        ''' </summary>
        <DataField("designated_vehicle_watercraft_description")>
        <DataMember(Name:="DesignatedVehicleWatercraftDescription", EmitDefaultValue:=False)>
        Protected m_DesignatedVehicleWatercraftDescription As String
        Public Property DesignatedVehicleWatercraftDescription As String
            Get
                Return m_DesignatedVehicleWatercraftDescription
            End Get
            Set(value As String)
                SetFieldValue(m_DesignatedVehicleWatercraftDescription, value, "DesignatedVehicleWatercraftDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium for the FarmActivities text member.
        ''' </summary>
        <DataField("farm_activities_premium")>
        <DataMember(Name:="FarmActivitiesPremium", EmitDefaultValue:=False)>
        Protected m_FarmActivitiesPremium As Decimal
        Public Property FarmActivitiesPremium As Decimal
            Get
                Return m_FarmActivitiesPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FarmActivitiesPremium, value, "FarmActivitiesPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium that goes with HomeBasedBusiness. HomeBasedBusinessReceiptsPremium below is
        ''' a separate amount.
        ''' </summary>
        <DataField("home_based_business_premium")>
        <DataMember(Name:="HomeBasedBusinessPremium", EmitDefaultValue:=False)>
        Protected m_HomeBasedBusinessPremium As Decimal
        Public Property HomeBasedBusinessPremium As Decimal
            Get
                Return m_HomeBasedBusinessPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_HomeBasedBusinessPremium, value, "HomeBasedBusinessPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium on the home business receipts amount, separate from HomeBasedBusinessPremium
        ''' above.
        ''' </summary>
        <DataField("home_based_business_receipts_premium")>
        <DataMember(Name:="HomeBasedBusinessReceiptsPremium", EmitDefaultValue:=False)>
        Protected m_HomeBasedBusinessReceiptsPremium As Decimal
        Public Property HomeBasedBusinessReceiptsPremium As Decimal
            Get
                Return m_HomeBasedBusinessReceiptsPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_HomeBasedBusinessReceiptsPremium, value, "HomeBasedBusinessReceiptsPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium on incidental business pursuits. The receipts amount for the same item is
        ''' IncidentalBusinessPursuitsReceipts.
        ''' </summary>
        <DataField("incidental_business_pursuits_premium")>
        <DataMember(Name:="IncidentalBusinessPursuitsPremium", EmitDefaultValue:=False)>
        Protected m_IncidentalBusinessPursuitsPremium As Decimal
        Public Property IncidentalBusinessPursuitsPremium As Decimal
            Get
                Return m_IncidentalBusinessPursuitsPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_IncidentalBusinessPursuitsPremium, value, "IncidentalBusinessPursuitsPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The column keeps the numofemployees abbreviation plus _premium, while the member spells
        ''' out NumberOfEmployeesPremium.
        ''' </summary>
        <DataField("numofemployees_premium")>
        <DataMember(Name:="NumberOfEmployeesPremium", EmitDefaultValue:=False)>
        Protected m_NumberOfEmployeesPremium As Decimal
        Public Property NumberOfEmployeesPremium As Decimal
            Get
                Return m_NumberOfEmployeesPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_NumberOfEmployeesPremium, value, "NumberOfEmployeesPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' One of the four Boolean members, with Professional, PrivateSchool and StudioOccupancy,
        ''' that sit beside the OfficeProfessionalSchoolStudioOcc text and its premium.
        ''' </summary>
        <DataField("office")>
        <DataMember(Name:="Office", EmitDefaultValue:=False)>
        Protected m_Office As Boolean
        Public Property Office As Boolean
            Get
                Return m_Office
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Office, value, "Office", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium for the combined office, professional, school and studio text member.
        ''' </summary>
        <DataField("office_professional_school_studio_occ_premium")>
        <DataMember(Name:="OfficeProfessionalSchoolStudioOccPremium", EmitDefaultValue:=False)>
        Protected m_OfficeProfessionalSchoolStudioOccPremium As Decimal
        Public Property OfficeProfessionalSchoolStudioOccPremium As Decimal
            Get
                Return m_OfficeProfessionalSchoolStudioOccPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_OfficeProfessionalSchoolStudioOccPremium, value, "OfficeProfessionalSchoolStudioOccPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The column starts with premium_ and keeps the res_bus abbreviation, while the member
        ''' spells out PremiumResidentBusinessChildCare.
        ''' </summary>
        <DataField("premium_res_bus_child_care")>
        <DataMember(Name:="PremiumResidentBusinessChildCare", EmitDefaultValue:=False)>
        Protected m_PremiumResidentBusinessChildCare As Decimal
        Public Property PremiumResidentBusinessChildCare As Decimal
            Get
                Return m_PremiumResidentBusinessChildCare
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumResidentBusinessChildCare, value, "PremiumResidentBusinessChildCare", True)
            End Set
        End Property

        ''' <summary>
        ''' The column abbreviates to prim_policy_num. Whitespace-only text such as "  " is left out
        ''' of the message and comes back as String.Empty.
        ''' </summary>
        <DataField("prim_policy_num")>
        <DataMember(Name:="PrimaryPolicyNumber", EmitDefaultValue:=False)>
        Protected m_PrimaryPolicyNumber As String
        Public Property PrimaryPolicyNumber As String
            Get
                Return m_PrimaryPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PrimaryPolicyNumber, value, "PrimaryPolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' One of the four occupancy-style flags that stand beside the
        ''' OfficeProfessionalSchoolStudioOcc text.
        ''' </summary>
        <DataField("private_school")>
        <DataMember(Name:="PrivateSchool", EmitDefaultValue:=False)>
        Protected m_PrivateSchool As Boolean
        Public Property PrivateSchool As Boolean
            Get
                Return m_PrivateSchool
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrivateSchool, value, "PrivateSchool", True)
            End Set
        End Property

        ''' <summary>
        ''' This is a separate flag from Office and StudioOccupancy. None of the four flags is
        ''' derived from the others.
        ''' </summary>
        <DataField("professional")>
        <DataMember(Name:="Professional", EmitDefaultValue:=False)>
        Protected m_Professional As Boolean
        Public Property Professional As Boolean
            Get
                Return m_Professional
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Professional, value, "Professional", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium for specified business activities. The flag and description have their own
        ''' members.
        ''' </summary>
        <DataField("specified_business_activities_premium")>
        <DataMember(Name:="SpecifiedBusinessActivitiesPremium", EmitDefaultValue:=False)>
        Protected m_SpecifiedBusinessActivitiesPremium As Decimal
        Public Property SpecifiedBusinessActivitiesPremium As Decimal
            Get
                Return m_SpecifiedBusinessActivitiesPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_SpecifiedBusinessActivitiesPremium, value, "SpecifiedBusinessActivitiesPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium for specified farm activities. The flag and description have their own
        ''' members.
        ''' </summary>
        <DataField("specified_farm_activities_premium")>
        <DataMember(Name:="SpecifiedFarmActivitiesPremium", EmitDefaultValue:=False)>
        Protected m_SpecifiedFarmActivitiesPremium As Decimal
        Public Property SpecifiedFarmActivitiesPremium As Decimal
            Get
                Return m_SpecifiedFarmActivitiesPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_SpecifiedFarmActivitiesPremium, value, "SpecifiedFarmActivitiesPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The last of the four occupancy-style flags, stored in the studio_occupancy column.
        ''' </summary>
        <DataField("studio_occupancy")>
        <DataMember(Name:="StudioOccupancy", EmitDefaultValue:=False)>
        Protected m_StudioOccupancy As Boolean
        Public Property StudioOccupancy As Boolean
            Get
                Return m_StudioOccupancy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_StudioOccupancy, value, "StudioOccupancy", True)
            End Set
        End Property

        ''' <summary>
        ''' The column is underlying_policynumber, with policynumber run together, unlike
        ''' prim_policy_num above. It is dropped from the message when blank.
        ''' </summary>
        <DataField("underlying_policynumber")>
        <DataMember(Name:="UnderlyingPolicyNumber", EmitDefaultValue:=False)>
        Protected m_UnderlyingPolicyNumber As String
        Public Property UnderlyingPolicyNumber As String
            Get
                Return m_UnderlyingPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_UnderlyingPolicyNumber, value, "UnderlyingPolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' The column abbreviates change to chg. Nothing in this class keeps PremiumChangeWritten,
        ''' PremiumFullterm and PremiumWritten consistent with one another.
        ''' </summary>
        <DataField("premium_chg_written")>
        <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)>
        Protected m_PremiumChangeWritten As Decimal
        Public Property PremiumChangeWritten As Decimal
            Get
                Return m_PremiumChangeWritten
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' The member name uses Fullterm as one word, matching the premium_fullterm column.
        ''' </summary>
        <DataField("premium_fullterm")>
        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
        Protected m_PremiumFullterm As Decimal
        Public Property PremiumFullterm As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumFullterm, value, "PremiumFullterm", True)
            End Set
        End Property

        ''' <summary>
        ''' This is stored independently of PremiumChangeWritten and PremiumFullterm. The setter
        ''' does not recompute either of them.
        ''' </summary>
        <DataField("premium_written")>
        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)>
        Protected m_PremiumWritten As Decimal
        Public Property PremiumWritten As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumWritten, value, "PremiumWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium for the AllOther flag, named with Premium first.
        ''' </summary>
        <DataField("premium_all_other")>
        <DataMember(Name:="PremiumAllOther", EmitDefaultValue:=False)>
        Protected m_PremiumAllOther As Decimal
        Public Property PremiumAllOther As Decimal
            Get
                Return m_PremiumAllOther
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumAllOther, value, "PremiumAllOther", True)
            End Set
        End Property

        ''' <summary>
        ''' The address column holds this free-text value. The structured Address object further
        ''' down is stored separately through a link table.
        ''' </summary>
        <DataField("address")>
        <DataMember(Name:="AddressText", EmitDefaultValue:=False)>
        Protected m_AddressText As String
        ''' <summary>
        ''' This is the only member whose column, address, is not simply a lower-case form of its
        ''' member name, AddressText.
        ''' </summary>
        Public Property AddressText As String
            Get
                Return m_AddressText
            End Get
            Set(value As String)
                SetFieldValue(m_AddressText, value, "AddressText", True)
            End Set
        End Property

        ''' <summary>
        ''' The serialization methods switch this value between its empty and nothing states around
        ''' each write and after each read.
        ''' </summary>
        <DataField("effective_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime
        ''' <summary>
        ''' There is no lazy creation here, unlike UnitNum and Address. The getter returns the field
        ''' exactly as held, which a new object leaves unassigned.
        ''' </summary>
        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The XML is kept as raw text. This class does not parse or check it, and blank content is
        ''' dropped from the message like the other strings.
        ''' </summary>
        <DataField("extendedproperties_xml")>
        <DataMember(Name:="ExtendedPropertiesXml", EmitDefaultValue:=False)>
        Protected m_ExtendedPropertiesXml As String
        Public Property ExtendedPropertiesXml As String
            Get
                Return m_ExtendedPropertiesXml
            End Get
            Set(value As String)
                SetFieldValue(m_ExtendedPropertiesXml, value, "ExtendedPropertiesXml", True)
            End Set
        End Property

        ''' <summary>
        ''' Item count stored as an Integer in the number_of_items column.
        ''' </summary>
        <DataField("number_of_items")>
        <DataMember(Name:="NumberOfItems", EmitDefaultValue:=False)>
        Protected m_NumberOfItems As Integer
        Public Property NumberOfItems As Integer
            Get
                Return m_NumberOfItems
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfItems, value, "NumberOfItems", True)
            End Set
        End Property


        ''' <summary>
        ''' A premium amount with a paired IRFDescription text member further down.
        ''' </summary>
        <DataField("individual_risk_premium")>
        <DataMember(Name:="IndividualRiskPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskPremium As Decimal
        Public Property IndividualRiskPremium As Decimal
            Get
                Return m_IndividualRiskPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_IndividualRiskPremium, value, "IndividualRiskPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the text fields listed in the constructor, this one starts as Nothing on a new
        ''' object. It becomes String.Empty after a serialization or deserialization pass.
        ''' </summary>
        <DataField("irf_description")>
        <DataMember(Name:="IRFDescription", EmitDefaultValue:=False)>
        Protected m_IRFDescription As String
        ''' <summary>
        ''' Because the constructor leaves this field unset, a new object's IRFDescription reads as
        ''' Nothing until it is assigned or goes through serialization.
        ''' </summary>
        Public Property IRFDescription As String
            Get
                Return m_IRFDescription
            End Get
            Set(value As String)
                SetFieldValue(m_IRFDescription, value, "IRFDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' A plain flag mapped to its own column, with no premium member in this class.
        ''' </summary>
        <DataField("incidental_farming_on_premises")>
        <DataMember(Name:="IncidentalFarmingOnPremises", EmitDefaultValue:=False)>
        Protected m_IncidentalFarmingOnPremises As Boolean
        Public Property IncidentalFarmingOnPremises As Boolean
            Get
                Return m_IncidentalFarmingOnPremises
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IncidentalFarmingOnPremises, value, "IncidentalFarmingOnPremises", True)
            End Set
        End Property

        ''' <summary>
        ''' A separate flag from IncidentalFarmingOnPremises. Both can be True at the same time,
        ''' since no rule here excludes it.
        ''' </summary>
        <DataField("farm_liability_off_premises")>
        <DataMember(Name:="FarmLiabilityOffPremises", EmitDefaultValue:=False)>
        Protected m_FarmLiabilityOffPremises As Boolean
        Public Property FarmLiabilityOffPremises As Boolean
            Get
                Return m_FarmLiabilityOffPremises
            End Get
            Set(value As Boolean)
                SetFieldValue(m_FarmLiabilityOffPremises, value, "FarmLiabilityOffPremises", True)
            End Set
        End Property

        ''' <summary>
        ''' A receipts amount with its own premium member, HuntingFishingPremium.
        ''' </summary>
        <DataField("hunting_fishing_receipts")>
        <DataMember(Name:="HuntingFishingReceipts", EmitDefaultValue:=False)>
        Protected m_HuntingFishingReceipts As Decimal
        Public Property HuntingFishingReceipts As Decimal
            Get
                Return m_HuntingFishingReceipts
            End Get
            Set(value As Decimal)
                SetFieldValue(m_HuntingFishingReceipts, value, "HuntingFishingReceipts", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium on the hunting and fishing receipts, not calculated from them here.
        ''' </summary>
        <DataField("hunting_fishing_premium")>
        <DataMember(Name:="HuntingFishingPremium", EmitDefaultValue:=False)>
        Protected m_HuntingFishingPremium As Decimal
        Public Property HuntingFishingPremium As Decimal
            Get
                Return m_HuntingFishingPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_HuntingFishingPremium, value, "HuntingFishingPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' A receipts amount, with CustomFeedingPremium as its separate premium member.
        ''' </summary>
        <DataField("custom_feeding_receipts")>
        <DataMember(Name:="CustomFeedingReceipts", EmitDefaultValue:=False)>
        Protected m_CustomFeedingReceipts As Decimal
        Public Property CustomFeedingReceipts As Decimal
            Get
                Return m_CustomFeedingReceipts
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CustomFeedingReceipts, value, "CustomFeedingReceipts", True)
            End Set
        End Property

        ''' <summary>
        ''' The premium on the custom feeding receipts, stored in its own column.
        ''' </summary>
        <DataField("custom_feeding_premium")>
        <DataMember(Name:="CustomFeedingPremium", EmitDefaultValue:=False)>
        Protected m_CustomFeedingPremium As Decimal
        Public Property CustomFeedingPremium As Decimal
            Get
                Return m_CustomFeedingPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CustomFeedingPremium, value, "CustomFeedingPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The packagepart_num column named here also appears among the extra columns of the
        ''' PersonalLiabilityAddressLink row on the Address member.
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer
        ''' <summary>
        ''' This implements IPDetObjWithPackagePartNum.PackagePartNum, so code working through that
        ''' interface reads and writes this field.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property


        ''' <summary>
        ''' This is an IdValue like the personalliability_num key, and unlike the Integer
        ''' PackagePartNum above.
        ''' </summary>
        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue
        ''' <summary>
        ''' Like UnitNum, the getter never returns Nothing. The first read creates the IdValue
        ''' directly, outside SetFieldValue.
        ''' </summary>
        Public Property PackageUnitNum As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' The test makes creation happen once. Later reads skip it and return the stored
                ' IdValue.
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue
                End If
                ' The live instance is returned, so changes made on it through
                ' IPDetObjWithPackageUnitNum change this object's field directly.
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property


        ''' <summary>
        ''' The DataMember and SetFieldValue name is TerritoryNumber, while the property is
        ''' TerritoryNum and the column is territory_num. All three must stay as they are to keep
        ''' the message, the column and the field linked.
        ''' </summary>
        <DataField("territory_num")>
        <DataMember(Name:="TerritoryNumber", EmitDefaultValue:=False)>
        Protected m_TerritoryNumber As Integer
        ''' <summary>
        ''' The getter and setter touch only m_TerritoryNumber. TerritoryAddress below is reached
        ''' separately and is not derived from this number.
        ''' </summary>
        Public Property TerritoryNum As Integer
            Get
                Return m_TerritoryNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_TerritoryNumber, value, "TerritoryNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Private, so it can only be reached through IPDetObjWithTerritoryNum. It returns the
        ''' Address property, which creates an empty Address rather than returning Nothing.
        ''' </summary>
        Private ReadOnly Property IPDetObjWithTerritoryNum_TerritoryAddress As Address Implements Interfaces.IPDetObjWithTerritoryNum.TerritoryAddress
            Get
                ' Reading through Address rather than m_Address means an interface caller on a new
                ' object gets a fresh Address with its change flag cleared, never Nothing.
                Return Address
            End Get
        End Property


        ''' <summary>
        ''' A flag in the initial_residence_liability column with no paired premium member in this
        ''' class.
        ''' </summary>
        <DataField("initial_residence_liability")>
        <DataMember(Name:="InitialResidenceLiability", EmitDefaultValue:=False)>
        Protected m_InitialResidenceLiability As Boolean
        Public Property InitialResidenceLiability As Boolean
            Get
                Return m_InitialResidenceLiability
            End Get
            Set(value As Boolean)
                SetFieldValue(m_InitialResidenceLiability, value, "InitialResidenceLiability", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no DataField, so Address is not a column of PersonalLiability. The LinkTable
        ''' attribute stores it through PersonalLiabilityAddressLink, keyed by this table's three
        ''' key columns plus address_id. The second array lists the link row's other columns.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Protected m_Address As Address
        ''' <summary>
        ''' The link row's key repeats this table's three key columns, so the link depends on
        ''' personalliability_num being set before the row is written.
        ''' </summary>
        <LinkTable("PersonalLiabilityAddressLink", New String() {"policy_id", "policyimage_num", "personalliability_num", "address_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Address As Address
            Get
                ' A lazily created Address has its change flag cleared, so just reading this
                ' property, or walking Children, does not show an unedited empty address as
                ' changed.
                If m_Address Is Nothing Then
                    m_Address = New Address
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(value As Address)
                ' The two child objects pass False as the last SetFieldValue argument. Every
                ' scalar member passes True.
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property


        ''' <summary>
        ''' Has a DataMember but no DataField or LinkTable, so this class maps it to nothing in the
        ''' database. It is carried only in the service message and reached through Children.
        ''' </summary>
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
        Protected m_ThirdPartyData As ThirdParty.ThirdPartyData
        ''' <summary>
        ''' Serialized under the ThirdPartyData member name. The class's KnownType list names a type
        ''' from the same ThirdParty namespace, so that type can be recognised when it is read from
        ''' a message.
        ''' </summary>
        Public Property ThirdPartyData() As ThirdParty.ThirdPartyData
            Get
                ' Same lazy pattern as Address: the new object has its change flag cleared, so
                ' reading the property does not show it as changed.
                If m_ThirdPartyData Is Nothing Then
                    m_ThirdPartyData = New ThirdParty.ThirdPartyData
                    m_ThirdPartyData.ResetIsChanged()
                End If
                Return m_ThirdPartyData
            End Get
            Set(value As ThirdParty.ThirdPartyData)
                SetFieldValue(m_ThirdPartyData, value, "ThirdPartyData", False)
            End Set
        End Property


#End Region

#Region " Children logic "

        ''' <summary>
        ''' Not serialized. It holds lambdas and is rebuilt by the getter on first use. That
        ''' includes after deserialization, when this field starts as Nothing.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of PersonalLiability)
        ''' <summary>
        ''' Built once per instance from the base class's children, with Address and ThirdPartyData
        ''' added. The getters go through the public properties, so walking the children creates an
        ''' empty Address or ThirdPartyData where none was set. The setters go through the
        ''' properties and so through SetFieldValue.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' The base class's Children is passed into the new list before the two entries
                    ' are added here. Building it only when m_Children is Nothing means each
                    ' instance does this once.
                    m_Children = New Children(Of PersonalLiability)(MyBase.Children)
                    ' The names given here are the same strings used as the DataMember names and
                    ' the SetFieldValue names for these two fields.
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    ' The lambdas take the object as their parameter x instead of capturing Me, so
                    ' the getter and setter act on whichever PersonalLiability is passed to them.
                    m_Children.Add(Of ThirdParty.ThirdPartyData)("ThirdPartyData", Function(x) x.ThirdPartyData, Sub(x, y) x.ThirdPartyData = y)
                End If

                ' Later reads return this cached list, so the Add calls above run once per object
                ' rather than on each read.
                Return m_Children
            End Get
        End Property
#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before the object is written. Every member has EmitDefaultValue:=False, which
        ''' leaves a member out only when it holds its type's default. For String that default is
        ''' Nothing, not "". Turning blank text into Nothing here keeps empty and whitespace-only
        ''' text out of the message. For example, a PrimaryPolicyNumber of "  " is not written at
        ''' all, and OnDeserializedMethod gives the receiver an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' These swaps assign the fields directly instead of going through the properties, so
            ' SetFieldValue is not called for them. The three serialization methods work on the
            ' same list of string fields. A new string member needs an entry in each of them, or
            ' it will be written as "" or arrive as Nothing.
            If String.IsNullOrWhiteSpace(m_IncidentalBusinessPursuits) Then
                ' Setting Nothing here is what makes EmitDefaultValue:=False leave the member out.
                ' An "" value would still be written, because it is not the String default.
                m_IncidentalBusinessPursuits = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_HomeBasedBusinessDescription) Then
                m_HomeBasedBusinessDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DesignatedProductsDescription) Then
                m_DesignatedProductsDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DesignatedOperationsDescription) Then
                m_DesignatedOperationsDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SpecifiedBusinessActivitiesDescription) Then
                m_SpecifiedBusinessActivitiesDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SpecifiedFarmActivitiesDescription) Then
                m_SpecifiedFarmActivitiesDescription = Nothing
            End If
            ' A blank link number is dropped from the message like the descriptive text, so a
            ' receiver sees String.Empty rather than a whitespace value.
            If String.IsNullOrWhiteSpace(m_LinkNumber) Then
                m_LinkNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_BusinessActivitiesNotOwned) Then
                m_BusinessActivitiesNotOwned = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_OfficeProfessionalSchoolStudioOcc) Then
                m_OfficeProfessionalSchoolStudioOcc = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FarmActivities) Then
                m_FarmActivities = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DesignatedDriverDescription) Then
                m_DesignatedDriverDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DesignatedVehicleWatercraftDescription) Then
                m_DesignatedVehicleWatercraftDescription = Nothing
            End If
            ' Worked case: "  " becomes Nothing here and is not written, "" becomes Nothing, and a
            ' value such as "P1" is left unchanged and written as is.
            If String.IsNullOrWhiteSpace(m_PrimaryPolicyNumber) Then
                m_PrimaryPolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_UnderlyingPolicyNumber) Then
                m_UnderlyingPolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AddressText) Then
                m_AddressText = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml) Then
                m_ExtendedPropertiesXml = Nothing
            End If
            ' A new object already holds Nothing in this field, so this assignment changes nothing
            ' for it. OnSerializedMethod then sets it to String.Empty.
            If String.IsNullOrWhiteSpace(m_IRFDescription) Then
                m_IRFDescription = Nothing
            End If
            ' The effective date follows the same rule as the strings. An empty date is switched
            ' to its nothing state before writing, and the two methods below switch it back to
            ' empty.
            If m_EffectiveDate.IsEmpty Then
                ' The field itself is not reassigned. Its state is changed through a call on the
                ' value already held.
                m_EffectiveDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Runs after the object has been written and undoes OnSerializingMethod on the sender's
        ''' own copy, so these fields are no longer Nothing. The round trip is not exact. A field
        ''' that held only whitespace, such as "  ", is now String.Empty on the sender as well as on
        ''' the receiver.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Only Nothing is tested here, not blank text, because OnSerializingMethod has already
            ' turned each blank entry in this list into Nothing.
            If m_IncidentalBusinessPursuits Is Nothing Then
                m_IncidentalBusinessPursuits = String.Empty
            End If
            If m_HomeBasedBusinessDescription Is Nothing Then
                m_HomeBasedBusinessDescription = String.Empty
            End If
            If m_DesignatedProductsDescription Is Nothing Then
                m_DesignatedProductsDescription = String.Empty
            End If
            If m_DesignatedOperationsDescription Is Nothing Then
                m_DesignatedOperationsDescription = String.Empty
            End If
            If m_SpecifiedBusinessActivitiesDescription Is Nothing Then
                m_SpecifiedBusinessActivitiesDescription = String.Empty
            End If
            If m_SpecifiedFarmActivitiesDescription Is Nothing Then
                m_SpecifiedFarmActivitiesDescription = String.Empty
            End If
            ' Worked case: a LinkNumber of "  " went to Nothing before writing and now becomes
            ' String.Empty, so the original whitespace is not restored.
            If m_LinkNumber Is Nothing Then
                m_LinkNumber = String.Empty
            End If
            If m_BusinessActivitiesNotOwned Is Nothing Then
                m_BusinessActivitiesNotOwned = String.Empty
            End If
            If m_OfficeProfessionalSchoolStudioOcc Is Nothing Then
                m_OfficeProfessionalSchoolStudioOcc = String.Empty
            End If
            If m_FarmActivities Is Nothing Then
                m_FarmActivities = String.Empty
            End If
            If m_DesignatedDriverDescription Is Nothing Then
                m_DesignatedDriverDescription = String.Empty
            End If
            If m_DesignatedVehicleWatercraftDescription Is Nothing Then
                m_DesignatedVehicleWatercraftDescription = String.Empty
            End If
            If m_PrimaryPolicyNumber Is Nothing Then
                m_PrimaryPolicyNumber = String.Empty
            End If
            If m_UnderlyingPolicyNumber Is Nothing Then
                m_UnderlyingPolicyNumber = String.Empty
            End If
            If m_AddressText Is Nothing Then
                m_AddressText = String.Empty
            End If
            If m_ExtendedPropertiesXml Is Nothing Then
                m_ExtendedPropertiesXml = String.Empty
            End If
            If m_IRFDescription Is Nothing Then
                ' A new object's IRFDescription, which started as Nothing, ends as String.Empty
                ' after its first serialization.
                m_IRFDescription = String.Empty
            End If
            ' Undoes the SetToNothing done in OnSerializingMethod, so the sender's date is empty
            ' again after writing.
            If m_EffectiveDate.IsNothing Then
                ' Tested with IsNothing, the same check OnDeserializedMethod uses, so the sender
                ' and the receiver end with the date in the same empty state.
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' DataContractSerializer builds the object without running New. Any string member left out
        ''' of the payload therefore arrives as Nothing. This method sets the same String.Empty
        ''' values the constructor would have set, so code that reads these properties after a
        ''' service call sees what a new object would show.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserializedAttribute()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' Worked case: a message that leaves out IncidentalBusinessPursuits gives Nothing
            ' here, and it becomes String.Empty. A message carrying "Tutoring" keeps that text.
            If m_IncidentalBusinessPursuits Is Nothing Then
                m_IncidentalBusinessPursuits = String.Empty
            End If
            If m_HomeBasedBusinessDescription Is Nothing Then
                m_HomeBasedBusinessDescription = String.Empty
            End If
            If m_DesignatedProductsDescription Is Nothing Then
                m_DesignatedProductsDescription = String.Empty
            End If
            If m_DesignatedOperationsDescription Is Nothing Then
                m_DesignatedOperationsDescription = String.Empty
            End If
            If m_SpecifiedBusinessActivitiesDescription Is Nothing Then
                m_SpecifiedBusinessActivitiesDescription = String.Empty
            End If
            If m_SpecifiedFarmActivitiesDescription Is Nothing Then
                m_SpecifiedFarmActivitiesDescription = String.Empty
            End If
            If m_LinkNumber Is Nothing Then
                m_LinkNumber = String.Empty
            End If
            If m_BusinessActivitiesNotOwned Is Nothing Then
                m_BusinessActivitiesNotOwned = String.Empty
            End If
            If m_OfficeProfessionalSchoolStudioOcc Is Nothing Then
                m_OfficeProfessionalSchoolStudioOcc = String.Empty
            End If
            If m_FarmActivities Is Nothing Then
                m_FarmActivities = String.Empty
            End If
            If m_DesignatedDriverDescription Is Nothing Then
                m_DesignatedDriverDescription = String.Empty
            End If
            If m_DesignatedVehicleWatercraftDescription Is Nothing Then
                m_DesignatedVehicleWatercraftDescription = String.Empty
            End If
            ' A PrimaryPolicyNumber that was blank on the sender was not written, so it arrives as
            ' Nothing and is set to String.Empty here.
            If m_PrimaryPolicyNumber Is Nothing Then
                m_PrimaryPolicyNumber = String.Empty
            End If
            If m_UnderlyingPolicyNumber Is Nothing Then
                m_UnderlyingPolicyNumber = String.Empty
            End If
            If m_AddressText Is Nothing Then
                m_AddressText = String.Empty
            End If
            If m_ExtendedPropertiesXml Is Nothing Then
                m_ExtendedPropertiesXml = String.Empty
            End If
            If m_IRFDescription Is Nothing Then
                ' This restores String.Empty for IRFDescription as well, even though the
                ' constructor never set it. A deserialized object therefore differs from a new one
                ' in this field.
                m_IRFDescription = String.Empty
            End If
            ' Brings a date that arrived in its nothing state back to empty, to match what the
            ' serializing side holds once writing is done.
            If m_EffectiveDate.IsNothing Then
                ' A date left out of the message, or sent in its nothing state, ends as empty.
                ' This matches the sender's copy once OnSerializedMethod has run.
                m_EffectiveDate.SetToEmpty()
            End If

        End Sub

#End Region

    End Class

End Namespace
