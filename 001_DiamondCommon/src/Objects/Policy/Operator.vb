' Holds one operator on a policy: identifiers, license and record-check details, student and
' discount flags, watercraft experience flags, and child records for accidents/violations, loss
' histories, a credit score and third-party data. Each value sits in a protected field that
' carries both a database column name and a data-contract member name. Setters pass new values to
' the inherited SetFieldValue helper together with a member name, and several getters create their
' backing object on first read so that callers do not receive Nothing. The Children property
' exposes the four child members to the base class by name through getter/setter delegates. Three
' serialization callbacks keep string and date fields consistent by turning blank values into
' Nothing before writing and back into empty values after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' The KnownType entries let the data-contract serializer resolve these three related types
    ''' when it meets them in the object graph. The DataTable attribute gives "policy_id",
    ''' "policyimage_num" and "operator_num" as its column list. The Entity attribute names the four
    ''' link tables exactly as its strings spell them, so a table rename has to be mirrored here.
    ''' </summary>
    <Serializable>
    <KnownType(GetType(AccidentViolation))>
    <KnownType(GetType(LossHistory))>
    <KnownType(GetType(ChoicePointTransmission))>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Operator", "", New String() {"policy_id", "policyimage_num", "operator_num"})>
    <Entity("OperatorNameLink", "OperatorAddressLink", "OperatorPhoneLink", "OperatorEmailLink", False, True, True, True, True)>
    Public Class [Operator]
        Inherits InsPolicyEntity

        Implements IPDetObjWithDisplayNum, IPDetObjWithPackageUnitNum, IPDetObjWithRelationshipTypeId, IPDetObjWithAddedDeletedImageNum


#Region "Fields"
        ''' <summary>
        ''' Each field below pairs a DataField column name with a DataMember wire name, and the two
        ''' often differ, as with "mvr" and MVROrdered or "waiverunner" and
        ''' WatercraftTypeWaveRunner. Renaming either side changes the mapping for that side only.
        ''' Because EmitDefaultValue is False, a field holding 0, False or Nothing is left out of
        ''' the serialized output and the reader falls back to its default.
        ''' </summary>
        <DataField("operator_num")>
        <DataMember(Name:="OperatorNum", EmitDefaultValue:=False)>
        Protected m_OperatorNum As IdValue = New IdValue()
        ''' <summary>
        ''' This is the display number that the IPDetObjWithDisplayNum interface reads and writes.
        ''' It is a separate field from m_DisplayNum further down.
        ''' </summary>
        <DataField("operator_display_num")>
        <DataMember(Name:="OperatorDisplayNum", EmitDefaultValue:=False)>
        Protected m_OperatorDisplayNum As Integer
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer
        ''' <summary>
        ''' Unlike m_OperatorNum, this field has no initializer and stays Nothing until the
        ''' PackageUnitNum getter first creates it.
        ''' </summary>
        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue
        <DataField("relationshiptype_id")>
        <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)>
        Protected m_RelationshipTypeId As Integer
        ''' <summary>
        ''' Points and NumOfPoints map to two different columns and are never synchronized here, so
        ''' writing one leaves the other unchanged.
        ''' </summary>
        <DataField("points")>
        <DataMember(Name:="Points", EmitDefaultValue:=False)>
        Protected m_Points As Integer
        ''' <summary>
        ''' Experience, OperatorYearsExperience and OperatorExperienceId are three independent
        ''' columns, and no code in this class derives one from another.
        ''' </summary>
        <DataField("experience")>
        <DataMember(Name:="Experience", EmitDefaultValue:=False)>
        Protected m_Experience As String = String.Empty
        <DataField("bassboat")>
        <DataMember(Name:="WatercraftTypeBassBoat", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeBassBoat As Boolean
        <DataField("canoes_rowboats")>
        <DataMember(Name:="WatercraftTypeCanoesRowboats", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeCanoesRowboats As Boolean
        <DataField("choicepoint_driverlicensestatus_dscr")>
        <DataMember(Name:="ChoicePointDriverLicenseStatusDescription", EmitDefaultValue:=False)>
        Protected m_ChoicePointDriverLicenseStatusDescription As String = String.Empty
        <DataField("completion_course")>
        <DataMember(Name:="CompletionBoatSafetyCourse", EmitDefaultValue:=False)>
        Protected m_CompletionBoatSafetyCourse As Boolean
        <DataField("cruisers")>
        <DataMember(Name:="WatercraftTypeCruisers", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeCruisers As Boolean
        <DataField("cuddy_cabin")>
        <DataMember(Name:="WatercraftTypeCuddyCabin", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeCuddyCabin As Boolean
        <DataField("current_membership")>
        <DataMember(Name:="MembershipCoastGuardAuxiliaryOrPowerSquadron", EmitDefaultValue:=False)>
        Protected m_MembershipCoastGuardAuxiliaryOrPowerSquadron As Boolean
        ''' <summary>
        ''' InsDateTime fields are switched between empty and "nothing" states by the serialization
        ''' callbacks at the end of the class.
        ''' </summary>
        <DataField("def_operator_date")>
        <DataMember(Name:="DefensiveOperatorCourseCompletionDate", EmitDefaultValue:=False)>
        Protected m_DefensiveOperatorCourseCompletionDate As InsDateTime
        <DataField("distant_student")>
        <DataMember(Name:="DistantStudent", EmitDefaultValue:=False)>
        Protected m_DistantStudent As Boolean
        <DataField("driverslicense")>
        <DataMember(Name:="DriversLicenseNumber", EmitDefaultValue:=False)>
        Protected m_DriversLicenseNumber As String = String.Empty
        <DataField("extendedproperties_xml")>
        <DataMember(Name:="ExtendedPropertiesXml", EmitDefaultValue:=False)>
        Protected m_ExtendedPropertiesXml As String = String.Empty
        <DataField("good_student")>
        <DataMember(Name:="GoodStudent", EmitDefaultValue:=False)>
        Protected m_GoodStudent As Boolean
        <DataField("jetboat")>
        <DataMember(Name:="WatercraftTypeJetBoat", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeJetBoat As Boolean
        <DataField("jetskies")>
        <DataMember(Name:="WatercraftTypeJetSkies", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeJetSkies As Boolean
        <DataField("motor_yachts")>
        <DataMember(Name:="WatercraftTypeMotorYachts", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeMotorYachts As Boolean
        <DataField("mvr")>
        <DataMember(Name:="MVROrdered", EmitDefaultValue:=False)>
        Protected m_MVROrdered As Boolean
        <DataField("mvr_date")>
        <DataMember(Name:="MVRDate", EmitDefaultValue:=False)>
        Protected m_MVRDate As InsDateTime
        <DataField("nonoperatorwatercraft")>
        <DataMember(Name:="NonOperatorOfWatercraft", EmitDefaultValue:=False)>
        Protected m_NonOperatorOfWatercraft As Boolean
        <DataField("nosafety")>
        <DataMember(Name:="NoOperatorSafetyCredits", EmitDefaultValue:=False)>
        Protected m_NoOperatorSafetyCredits As Boolean
        <DataField("num_of_points")>
        <DataMember(Name:="NumOfPoints", EmitDefaultValue:=False)>
        Protected m_NumOfPoints As Integer
        <DataField("numberoflosses_id")>
        <DataMember(Name:="NumberOfLossesId", EmitDefaultValue:=False)>
        Protected m_NumberOfLossesId As Integer
        <DataField("operatewatercraft")>
        <DataMember(Name:="OperateWatercraft", EmitDefaultValue:=False)>
        Protected m_OperateWatercraft As Boolean
        <DataField("operator_alive")>
        <DataMember(Name:="OperatorAlive", EmitDefaultValue:=False)>
        Protected m_OperatorAlive As Boolean
        <DataField("operator_years_experience")>
        <DataMember(Name:="OperatorYearsExperience", EmitDefaultValue:=False)>
        Protected m_OperatorYearsExperience As Integer
        <DataField("operatorexcludetype_id")>
        <DataMember(Name:="OperatorExcludeTypeId", EmitDefaultValue:=False)>
        Protected m_OperatorExcludeTypeId As Integer
        <DataField("operatorexperience_id")>
        <DataMember(Name:="OperatorExperienceId", EmitDefaultValue:=False)>
        Protected m_OperatorExperienceId As Integer
        <DataField("operatorsafetycredits_id")>
        <DataMember(Name:="OperatorSafetyCreditsId", EmitDefaultValue:=False)>
        Protected m_OperatorSafetyCreditsId As Integer
        <DataField("other")>
        <DataMember(Name:="WatercraftTypeOther", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeOther As Boolean
        <DataField("other_description")>
        <DataMember(Name:="WatercraftTypeOtherDescription", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeOtherDescription As String = String.Empty
        <DataField("personalwatercraft")>
        <DataMember(Name:="WatercraftTypePersonal", EmitDefaultValue:=False)>
        Protected m_WatercraftTypePersonal As Boolean
        <DataField("pontoon_boat")>
        <DataMember(Name:="WatercraftTypePontoonBoat", EmitDefaultValue:=False)>
        Protected m_WatercraftTypePontoonBoat As Boolean
        <DataField("runabouts")>
        <DataMember(Name:="WatercraftTypeRunabouts", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeRunabouts As Boolean
        <DataField("sail_boat")>
        <DataMember(Name:="WatercraftTypeSailBoat", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeSailBoat As Boolean
        <DataField("sailboat_greaterthan21")>
        <DataMember(Name:="WatercraftTypeSailBoatGreaterThan21Feet", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeSailBoatGreaterThan21Feet As Boolean
        <DataField("senior_discount")>
        <DataMember(Name:="SeniorDiscount", EmitDefaultValue:=False)>
        Protected m_SeniorDiscount As Boolean
        <DataField("waiverunner")>
        <DataMember(Name:="WatercraftTypeWaveRunner", EmitDefaultValue:=False)>
        Protected m_WatercraftTypeWaveRunner As Boolean
        <DataField("same_as_home")>
        <DataMember(Name:="SameAsHome", EmitDefaultValue:=False)>
        Protected m_SameAsHome As Boolean
        <DataField("saq_imported")>
        <DataMember(Name:="SaqImported", EmitDefaultValue:=False)>
        Protected m_SaqImported As Boolean
        ''' <summary>
        ''' These two image numbers back the IPDetObjWithAddedDeletedImageNum interface through the
        ''' AddedImageNum and DeletedImageNum properties.
        ''' </summary>
        <DataField("added_policyimage_num")>
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer
        <DataField("deleted_policyimage_num")>
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer
        ''' <summary>
        ''' This field has a DataMember but no DataField, so it is serialized yet not mapped to an
        ''' Operator column. Its table mapping comes from the LinkTable attribute on the CreditScore
        ''' property.
        ''' </summary>
        <DataMember(Name:="CreditScore", EmitDefaultValue:=False)>
        Protected m_CreditScore As CreditScore
        ''' <summary>
        ''' This field has no DataField column either. It reaches the base class only through the
        ''' Children registration.
        ''' </summary>
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
        Protected m_ThirdPartyData As ThirdPartyData
        ''' <summary>
        ''' This field maps to its own "display_num" column and is independent of
        ''' m_OperatorDisplayNum. Setting one does not update the other.
        ''' </summary>
        <DataField("display_num")>
        <DataMember(Name:="DisplayNum", EmitDefaultValue:=False)>
        Protected m_DisplayNum As Integer
        ''' <summary>
        ''' This field is independent of m_OperatorNum, which is the value UnitNum actually uses.
        ''' </summary>
        <DataField("num")>
        <DataMember(Name:="Num", EmitDefaultValue:=False)>
        Protected m_Num As Integer
        ''' <summary>
        ''' The Children cache holds delegates and is excluded from serialization. It is left
        ''' Nothing after a read, so the Children getter rebuilds it.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of [Operator])
        ''' <summary>
        ''' Both child collections are created lazily by their getters, so they are Nothing only
        ''' until first read.
        ''' </summary>
        <DataMember(Name:="AccidentsViolations", EmitDefaultValue:=False)>
        Protected m_AccidentsViolations As InsCollection(Of AccidentViolation)
        <DataMember(Name:="LossHistories", EmitDefaultValue:=False)>
        Protected m_LossHistories As InsCollection(Of LossHistory)
#End Region

#Region "Properties"
        ''' <summary>
        ''' The returned name matches the DataMember name of m_OperatorNum and the name UnitNum
        ''' passes to SetFieldValue, so all three have to change together.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "OperatorNum"
        End Function

        ''' <summary>
        ''' The returned value matches the DataField column of m_OperatorNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "operator_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' UnitNum is the interface view of the operator number. It reads and writes m_OperatorNum
        ''' and reports changes under the name "OperatorNum" rather than "UnitNum".
        ''' </summary>
        Public Property UnitNum As IdValue Implements IPDetObjWithPackageUnitNum.UnitNum
            Get
                ' The null check guards the case where deserialization skipped the field
                ' initializer, as well as the case where Nothing was stored through the setter.
                ' The getter therefore never returns Nothing.
                If m_OperatorNum Is Nothing Then
                    m_OperatorNum = New IdValue
                End If
                Return m_OperatorNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_OperatorNum, value, "OperatorNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This interface member is private, so DisplayNum on the interface resolves to
        ''' m_OperatorDisplayNum. The public DisplayNum property on the class reads m_DisplayNum
        ''' instead, which means the same call can return different numbers depending on whether the
        ''' object is reached through the interface or the class.
        ''' </summary>
        Private Property IPDetObjWithDisplayNum_DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_OperatorDisplayNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OperatorDisplayNum, value, "OperatorDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The IPDetObjWithPackagePartNum interface is not in this class's Implements list, so it
        ''' must come from an interface listed there or from the base type.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The field is created on first read, so code that only sets it never triggers this
        ''' allocation.
        ''' </summary>
        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue
                End If
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        Public Property RelationshipTypeId As Integer Implements IPDetObjWithRelationshipTypeId.RelationshipTypeId
            Get
                Return m_RelationshipTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RelationshipTypeId, value, "RelationshipTypeId", True)
            End Set
        End Property

        Public Property Points As Integer
            Get
                Return m_Points
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Points, value, "Points", True)
            End Set
        End Property

        Public Property Experience As String
            Get
                Return m_Experience
            End Get
            Set(value As String)
                ' The setter skips SetFieldValue only when the new value equals a non-empty
                ' current value. For example, with current "5" and new "5" nothing is called, but
                ' with current "" and new "" the helper is still called. Visual Basic string
                ' comparison treats Nothing as "", so Nothing and "" compare equal here.
                If value <> m_Experience OrElse String.IsNullOrEmpty(m_Experience) Then
                    SetFieldValue(Of String)(m_Experience, value, "Experience", True)
                End If
            End Set
        End Property

        Public Property WatercraftTypeBassBoat As Boolean
            Get
                Return m_WatercraftTypeBassBoat
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeBassBoat, value, "WatercraftTypeBassBoat", True)
            End Set
        End Property

        Public Property WatercraftTypeCanoesRowboats As Boolean
            Get
                Return m_WatercraftTypeCanoesRowboats
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeCanoesRowboats, value, "WatercraftTypeCanoesRowboats", True)
            End Set
        End Property

        Public Property ChoicePointDriverLicenseStatusDescription As String
            Get
                Return m_ChoicePointDriverLicenseStatusDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ChoicePointDriverLicenseStatusDescription, value, "ChoicePointDriverLicenseStatusDescription", True)
            End Set
        End Property

        Public Property CompletionBoatSafetyCourse As Boolean
            Get
                Return m_CompletionBoatSafetyCourse
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_CompletionBoatSafetyCourse, value, "CompletionBoatSafetyCourse", True)
            End Set
        End Property

        Public Property WatercraftTypeCruisers As Boolean
            Get
                Return m_WatercraftTypeCruisers
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeCruisers, value, "WatercraftTypeCruisers", True)
            End Set
        End Property

        Public Property WatercraftTypeCuddyCabin As Boolean
            Get
                Return m_WatercraftTypeCuddyCabin
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeCuddyCabin, value, "WatercraftTypeCuddyCabin", True)
            End Set
        End Property

        Public Property MembershipCoastGuardAuxiliaryOrPowerSquadron As Boolean
            Get
                Return m_MembershipCoastGuardAuxiliaryOrPowerSquadron
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MembershipCoastGuardAuxiliaryOrPowerSquadron, value, "MembershipCoastGuardAuxiliaryOrPowerSquadron", True)
            End Set
        End Property

        Public Property DefensiveOperatorCourseCompletionDate As InsDateTime
            Get
                Return m_DefensiveOperatorCourseCompletionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DefensiveOperatorCourseCompletionDate, value, "DefensiveOperatorCourseCompletionDate", True)
            End Set
        End Property

        Public Property DistantStudent As Boolean
            Get
                Return m_DistantStudent
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_DistantStudent, value, "DistantStudent", True)
            End Set
        End Property

        Public Property DriversLicenseNumber As String
            Get
                Return m_DriversLicenseNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DriversLicenseNumber, value, "DriversLicenseNumber", True)
            End Set
        End Property

        Public Property ExtendedPropertiesXml As String
            Get
                Return m_ExtendedPropertiesXml
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExtendedPropertiesXml, value, "ExtendedPropertiesXml", True)
            End Set
        End Property

        Public Property GoodStudent As Boolean
            Get
                Return m_GoodStudent
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_GoodStudent, value, "GoodStudent", True)
            End Set
        End Property

        Public Property WatercraftTypeJetBoat As Boolean
            Get
                Return m_WatercraftTypeJetBoat
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeJetBoat, value, "WatercraftTypeJetBoat", True)
            End Set
        End Property

        Public Property WatercraftTypeJetSkies As Boolean
            Get
                Return m_WatercraftTypeJetSkies
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeJetSkies, value, "WatercraftTypeJetSkies", True)
            End Set
        End Property

        Public Property WatercraftTypeMotorYachts As Boolean
            Get
                Return m_WatercraftTypeMotorYachts
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeMotorYachts, value, "WatercraftTypeMotorYachts", True)
            End Set
        End Property

        Public Property MVROrdered As Boolean
            Get
                Return m_MVROrdered
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MVROrdered, value, "MVROrdered", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other simple setters, this one compares first using InsDateTime's own
        ''' &lt;&gt; operator.
        ''' </summary>
        Public Property MVRDate As InsDateTime
            Get
                Return m_MVRDate
            End Get
            Set(value As InsDateTime)
                ' SetFieldValue runs only when that operator reports a difference, so assigning an
                ' equal date does not reach the helper.
                If value <> m_MVRDate Then
                    SetFieldValue(Of InsDateTime)(m_MVRDate, value, "MVRDate", True)
                End If
            End Set
        End Property

        Public Property NonOperatorOfWatercraft As Boolean
            Get
                Return m_NonOperatorOfWatercraft
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_NonOperatorOfWatercraft, value, "NonOperatorOfWatercraft", True)
            End Set
        End Property

        Public Property NoOperatorSafetyCredits As Boolean
            Get
                Return m_NoOperatorSafetyCredits
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_NoOperatorSafetyCredits, value, "NoOperatorSafetyCredits", True)
            End Set
        End Property

        Public Property NumOfPoints As Integer
            Get
                Return m_NumOfPoints
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NumOfPoints, value, "NumOfPoints", True)
            End Set
        End Property

        Public Property NumberOfLossesId As Integer
            Get
                Return m_NumberOfLossesId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NumberOfLossesId, value, "NumberOfLossesId", True)
            End Set
        End Property

        Public Property OperateWatercraft As Boolean
            Get
                Return m_OperateWatercraft
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_OperateWatercraft, value, "OperateWatercraft", True)
            End Set
        End Property

        Public Property OperatorAlive As Boolean
            Get
                Return m_OperatorAlive
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_OperatorAlive, value, "OperatorAlive", True)
            End Set
        End Property

        Public Property OperatorYearsExperience As Integer
            Get
                Return m_OperatorYearsExperience
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OperatorYearsExperience, value, "OperatorYearsExperience", True)
            End Set
        End Property

        Public Property OperatorExcludeTypeId As Integer
            Get
                Return m_OperatorExcludeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OperatorExcludeTypeId, value, "OperatorExcludeTypeId", True)
            End Set
        End Property

        Public Property OperatorExperienceId As Integer
            Get
                Return m_OperatorExperienceId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OperatorExperienceId, value, "OperatorExperienceId", True)
            End Set
        End Property

        Public Property OperatorSafetyCreditsId As Integer
            Get
                Return m_OperatorSafetyCreditsId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_OperatorSafetyCreditsId, value, "OperatorSafetyCreditsId", True)
            End Set
        End Property

        Public Property WatercraftTypeOther As Boolean
            Get
                Return m_WatercraftTypeOther
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeOther, value, "WatercraftTypeOther", True)
            End Set
        End Property

        Public Property WatercraftTypeOtherDescription As String
            Get
                Return m_WatercraftTypeOtherDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_WatercraftTypeOtherDescription, value, "WatercraftTypeOtherDescription", True)
            End Set
        End Property

        Public Property WatercraftTypePersonal As Boolean
            Get
                Return m_WatercraftTypePersonal
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypePersonal, value, "WatercraftTypePersonal", True)
            End Set
        End Property

        Public Property WatercraftTypePontoonBoat As Boolean
            Get
                Return m_WatercraftTypePontoonBoat
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypePontoonBoat, value, "WatercraftTypePontoonBoat", True)
            End Set
        End Property

        Public Property WatercraftTypeRunabouts As Boolean
            Get
                Return m_WatercraftTypeRunabouts
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeRunabouts, value, "WatercraftTypeRunabouts", True)
            End Set
        End Property

        Public Property WatercraftTypeSailBoat As Boolean
            Get
                Return m_WatercraftTypeSailBoat
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeSailBoat, value, "WatercraftTypeSailBoat", True)
            End Set
        End Property

        Public Property WatercraftTypeSailBoatGreaterThan21Feet As Boolean
            Get
                Return m_WatercraftTypeSailBoatGreaterThan21Feet
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeSailBoatGreaterThan21Feet, value, "WatercraftTypeSailBoatGreaterThan21Feet", True)
            End Set
        End Property

        Public Property SeniorDiscount As Boolean
            Get
                Return m_SeniorDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SeniorDiscount, value, "SeniorDiscount", True)
            End Set
        End Property

        Public Property WatercraftTypeWaveRunner As Boolean
            Get
                Return m_WatercraftTypeWaveRunner
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_WatercraftTypeWaveRunner, value, "WatercraftTypeWaveRunner", True)
            End Set
        End Property

        Public Property SameAsHome As Boolean
            Get
                Return m_SameAsHome
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SameAsHome, value, "SameAsHome", True)
            End Set
        End Property

        Public Property SaqImported As Boolean
            Get
                Return m_SaqImported
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_SaqImported, value, "SaqImported", True)
            End Set
        End Property

        ''' <summary>
        ''' AddedImageNum and DeletedImageNum satisfy IPDetObjWithAddedDeletedImageNum and use the
        ''' same True flag as the scalar setters.
        ''' </summary>
        Public Property AddedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        Public Property DeletedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an empty collection on first read, so callers can add items without a
        ''' null check.
        ''' </summary>
        Public Overloads Property AccidentsViolations As InsCollection(Of AccidentViolation)
            Get
                If m_AccidentsViolations Is Nothing Then
                    m_AccidentsViolations = New InsCollection(Of AccidentViolation)
                End If
                Return m_AccidentsViolations
            End Get
            Set(value As InsCollection(Of AccidentViolation))
                ' The child-object setters here (AccidentsViolations, LossHistories,
                ' ThirdPartyData) pass False as the last SetFieldValue argument, while scalar
                ' setters and CreditScore pass True.
                SetFieldValue(Of InsCollection(Of AccidentViolation))(m_AccidentsViolations, value, "AccidentsViolations", False)
            End Set
        End Property

        ''' <summary>
        ''' The LinkTable attribute lists the four key columns of the operator-to-credit-score link
        ''' and its five extra columns. Unlike the collection getters, this getter does not create a
        ''' value and can return Nothing.
        ''' </summary>
        <LinkTable("OperatorCreditScoreLink", New String() {"policy_id", "policyimage_num", "operator_num", "creditscore_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property CreditScore As CreditScore
            Get
                Return m_CreditScore
            End Get
            Set(value As CreditScore)
                SetFieldValue(Of CreditScore)(m_CreditScore, value, "CreditScore", True)
            End Set
        End Property

        ''' <summary>
        ''' In this link the key column order is "losshistory_num" before "operator_num", which is
        ''' the reverse of the credit score link, so keep that order if the list is edited.
        ''' </summary>
        <LinkTable("OperatorLossHistoryLink", New String() {"policy_id", "policyimage_num", "losshistory_num", "operator_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Overloads Property LossHistories As InsCollection(Of LossHistory)
            Get
                If m_LossHistories Is Nothing Then
                    m_LossHistories = New InsCollection(Of LossHistory)
                End If
                Return m_LossHistories
            End Get
            Set(value As InsCollection(Of LossHistory))
                SetFieldValue(Of InsCollection(Of LossHistory))(m_LossHistories, value, "LossHistories", False)
            End Set
        End Property

        ''' <summary>
        ''' The getter creates the object on first read, like the collection getters, but also
        ''' resets it, as the next comment describes.
        ''' </summary>
        Public Property ThirdPartyData As ThirdPartyData
            Get
                If m_ThirdPartyData Is Nothing Then
                    m_ThirdPartyData = New ThirdPartyData
                    ' ResetIsChanged is called on the fresh instance before it is returned. This
                    ' is the only lazy getter in the class that takes this step.
                    m_ThirdPartyData.ResetIsChanged()
                End If
                Return m_ThirdPartyData
            End Get
            Set(value As ThirdPartyData)
                SetFieldValue(Of ThirdPartyData)(m_ThirdPartyData, value, "ThirdPartyData", False)
            End Set
        End Property

        ''' <summary>
        ''' DisplayNum reads and writes m_DisplayNum, not the value exposed through
        ''' IPDetObjWithDisplayNum.
        ''' </summary>
        <Obsolete("Duplicate field, will be removed in 515, and removed from table in 516; Use OperatorDisplayNum")>
        Public Property DisplayNum As Integer
            Get
                Return m_DisplayNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DisplayNum, value, "DisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Num is separate from UnitNum and m_OperatorNum, and writing one does not change the
        ''' other.
        ''' </summary>
        <Obsolete("Duplicate field, will be removed in 515, and removed from table in 516; use OperatorNum")>
        Public Property Num As Integer
            Get
                Return m_Num
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Num, value, "Num", True)
            End Set
        End Property

#End Region

#Region " Children "

        ''' <summary>
        ''' The Children map is built once per instance and layered on MyBase.Children, so the base
        ''' class's entries are kept and these four are added.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The first read after construction or deserialization builds the map, and later
                ' reads return the cached map.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of [Operator])(MyBase.Children)
                    ' Each entry ties a string key to a getter and setter lambda on the typed
                    ' operator. The keys match the property names, so a renamed property needs its
                    ' key updated too.
                    m_Children.Add(Of InsCollection(Of AccidentViolation))("AccidentsViolations", Function(x) x.AccidentsViolations, Sub(x, y) x.AccidentsViolations = y)
                    ' Reading through this delegate uses the CreditScore getter, which can yield
                    ' Nothing. The other three delegates use lazy getters and always yield an
                    ' object.
                    m_Children.Add(Of CreditScore)("CreditScore", Function(x) x.CreditScore, Sub(x, y) x.CreditScore = y)
                    m_Children.Add(Of InsCollection(Of LossHistory))("LossHistories", Function(x) x.LossHistories, Sub(x, y) x.LossHistories = y)
                    m_Children.Add(Of ThirdPartyData)("ThirdPartyData", Function(x) x.ThirdPartyData, Sub(x, y) x.ThirdPartyData = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' This callback runs before serialization. It clears whitespace-only strings and empty
        ''' dates so that, with EmitDefaultValue False, blank strings are written as absent rather
        ''' than as empty values.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace is true for "", for Nothing and for strings such as "  ", so all
            ' of these become Nothing before writing.
            If String.IsNullOrWhiteSpace(m_Experience) Then m_Experience = Nothing
            If String.IsNullOrWhiteSpace(m_ChoicePointDriverLicenseStatusDescription) Then m_ChoicePointDriverLicenseStatusDescription = Nothing
            If String.IsNullOrWhiteSpace(m_DriversLicenseNumber) Then m_DriversLicenseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml) Then m_ExtendedPropertiesXml = Nothing
            If String.IsNullOrWhiteSpace(m_WatercraftTypeOtherDescription) Then m_WatercraftTypeOtherDescription = Nothing

            ' IsEmpty and SetToNothing belong to InsDateTime. Here they move an empty date into
            ' its "nothing" state for the duration of the write.
            If m_DefensiveOperatorCourseCompletionDate.IsEmpty Then
                m_DefensiveOperatorCourseCompletionDate.SetToNothing()
            End If
            If (m_MVRDate.IsEmpty) Then
                m_MVRDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' This callback runs after serialization and restores the in-memory invariants the
        ''' properties rely on. As a result, an Experience of "  " comes out of a serialize call as
        ''' "", not as its original value.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' The five strings are the same ones cleared in OnSerializingMethod, so a new string
            ' field needs a line in all three callbacks.
            If m_Experience Is Nothing Then m_Experience = String.Empty
            If m_ChoicePointDriverLicenseStatusDescription Is Nothing Then m_ChoicePointDriverLicenseStatusDescription = String.Empty
            If m_DriversLicenseNumber Is Nothing Then m_DriversLicenseNumber = String.Empty
            If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
            If m_WatercraftTypeOtherDescription Is Nothing Then m_WatercraftTypeOtherDescription = String.Empty

            ' Each date is reverted from "nothing" back to empty, mirroring the change made before
            ' writing.
            If m_DefensiveOperatorCourseCompletionDate.IsNothing Then
                m_DefensiveOperatorCourseCompletionDate.SetToEmpty()
            End If
            If m_MVRDate.IsNothing Then
                m_MVRDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' This callback runs after deserialization. Omitted members and skipped field initializers
        ''' leave these strings Nothing, and this sets them back to String.Empty.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The string list must match the other two callbacks. Without it, string fields
            ' missing from the input would stay Nothing and the Experience setter's comparisons
            ' would see Nothing.
            If m_Experience Is Nothing Then m_Experience = String.Empty
            If m_ChoicePointDriverLicenseStatusDescription Is Nothing Then m_ChoicePointDriverLicenseStatusDescription = String.Empty
            If m_DriversLicenseNumber Is Nothing Then m_DriversLicenseNumber = String.Empty
            If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
            If m_WatercraftTypeOtherDescription Is Nothing Then m_WatercraftTypeOtherDescription = String.Empty

            ' Dates read back as "nothing" are set to empty, giving the same state a live object
            ' has after OnSerializedMethod.
            If m_DefensiveOperatorCourseCompletionDate.IsNothing Then
                m_DefensiveOperatorCourseCompletionDate.SetToEmpty()
            End If
            If m_MVRDate.IsNothing Then
                m_MVRDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

End Namespace
