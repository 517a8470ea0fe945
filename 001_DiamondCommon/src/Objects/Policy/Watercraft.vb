Imports System.Runtime.Serialization

Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes

Namespace Objects.Policy
''' <summary>
''' One row per watercraft in one policy image, keyed by policy_id, policyimage_num and
''' watercraft_num. The KnownType list lets the DataContract serializer handle the Coverage,
''' PolicyUnderwriting and ChoicePointTransmission instances reached from this object.
''' </summary>
<KnownType(GetType(Coverage)), KnownType(GetType(PolicyUnderwriting)),
KnownType(GetType(ThirdParty.ChoicePointTransmission))>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "Watercraft", "", New String() {"policy_id", "policyimage_num", "watercraft_num"})>
Public Class Watercraft
    Inherits InsPolicyDetailTableObject
    Implements Interfaces.IPDetObjWithModifiers, Interfaces.IPDetObjWithPackageUnitNum,
                Interfaces.IPDetObjWithTerritoryNum, Interfaces.IPDetObjWithCoverages,
                Interfaces.IObjWithLinkNumber, Interfaces.IPDetObjWithAddedDeletedImageNum,
                Interfaces.ICoverageDefaultPlanRiskWithCoverages


#Region "Data"
    'CoverageDefaultPlanApplied
    <DataField("coverage_default_plan_applied"), DataMember(Name:="CoverageDefaultPlanApplied", EmitDefaultValue:=False)> Protected m_CoverageDefaultPlanApplied As Boolean


#End Region

#Region "Properties"

    ''' <summary>
    ''' Returns the DataMember name of m_WatercraftNum, not the CLR name of the property that wraps
    ''' it (UnitNum). It must stay equal to the name passed to SetFieldValue in UnitNum.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
        Return "WatercraftNum"
    End Function

    ''' <summary>
    ''' Must match the DataField name of m_WatercraftNum. The same column, watercraft_num, is part
    ''' of the DataTable key and of every watercraft link table below.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
        Return "watercraft_num"
    End Function


    ''' <summary>
    ''' The body is empty, so the parentDatas array is never read and no key or unit number of this
    ''' watercraft changes; a Nothing array, an empty array and a full one all have the same effect.
    ''' </summary>
    Public Sub SetParentNums(parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
    End Sub

    ''' <summary>
    ''' Applied
    ''' </summary>
    Public Property Applied() As Boolean Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages.Applied
        Get
            ' Applied is backed by the coverage_default_plan_applied column. Its SetFieldValue
            ' name is the data member name CoverageDefaultPlanApplied, not the property name.
            Return m_CoverageDefaultPlanApplied
        End Get
        Set(value As Boolean)
            SetFieldValue(m_CoverageDefaultPlanApplied, value, "CoverageDefaultPlanApplied", True)
        End Set
    End Property

    ''' <summary>
    ''' Backing field for UnitNum. Because of EmitDefaultValue:=False, a Nothing value is left out
    ''' of the payload. After reading such a payload the field stays Nothing until UnitNum is first
    ''' read, and that read puts a new IdValue in its place.
    ''' </summary>
    <DataField("watercraft_num")>
    <DataMember(Name:="WatercraftNum", EmitDefaultValue:=False)>
    Protected m_WatercraftNum As IdValue

    ''' <summary>
    ''' UnitNum is the watercraft number, the third key column of this row. The interface member
    ''' reads and writes m_WatercraftNum.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.UnitNum
        Get
            ' Lazy creation means callers never get Nothing. The default is assigned to the field
            ' directly, not through SetFieldValue.
            If m_WatercraftNum Is Nothing Then
                m_WatercraftNum = New IdValue
            End If
            Return m_WatercraftNum
        End Get
        Set(ByVal value As IdValue)
            ' Assigning Nothing is passed straight to SetFieldValue. The next read of UnitNum then
            ' finds Nothing in the field and replaces it with a new IdValue directly, without
            ' calling SetFieldValue again.
            SetFieldValue(m_WatercraftNum, value, "WatercraftNum", True)
        End Set
    End Property

    ''' <summary>
    ''' The display number is kept apart from the key value in m_WatercraftNum, so changing
    ''' DisplayNum leaves UnitNum and the row key unchanged. As an Integer with
    ''' EmitDefaultValue:=False, a value of 0 is left out of the payload and reads back as 0.
    ''' </summary>
    <DataField("watercraft_display_num")>
    <DataMember(Name:="WatercraftDisplayNum", EmitDefaultValue:=False)>
    Protected m_WatercraftDisplayNum As Integer

    Public Property DisplayNum() As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
        Get
            Return m_WatercraftDisplayNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WatercraftDisplayNum, value, "WatercraftDisplayNum", True)
        End Set
    End Property

    ''' <summary>
    ''' packagepart_num is also one of the extra columns of each LinkTable on this class (coverage,
    ''' additional interest, modifier and underwriting links). The same column name therefore
    ''' appears on the watercraft row and on its link rows, although nothing here copies the value
    ''' across.
    ''' </summary>
    <DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer

    Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    <DataField("package_unit_num")>
    <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
    Protected m_PackageUnitNum As IdValue

    Public Property PackageUnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            ' This is the same lazy pattern as UnitNum. A first read on a new or deserialized
            ' watercraft assigns a new IdValue straight to the field, not through SetFieldValue,
            ' so a read through this property never returns Nothing.
            If m_PackageUnitNum Is Nothing Then
                m_PackageUnitNum = New IdValue
            End If
            Return m_PackageUnitNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
        End Set
    End Property

    ''' <summary>
    ''' This and the other integer _id fields hold only a number. The class does no lookup or range
    ''' check on them, and 0 is both the unset value and the value left out of the payload.
    ''' </summary>
    <DataField("watercrafttype_id")>
    <DataMember(Name:="WatercraftTypeId", EmitDefaultValue:=False)>
    Protected m_WatercraftTypeId As Integer

    Public Property WatercraftTypeId() As Integer
        Get
            Return m_WatercraftTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WatercraftTypeId, value, "WatercraftTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Horsepower is a plain Integer with no unit of its own in this class. HorsepowerTypeId
    ''' further down is a separate column, and neither setter changes the other.
    ''' </summary>
    <DataField("horsepower")>
    <DataMember(Name:="Horsepower", EmitDefaultValue:=False)>
    Protected m_Horsepower As Integer

    Public Property Horsepower() As Integer
        Get
            Return m_Horsepower
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Horsepower, value, "Horsepower", True)
        End Set
    End Property

    ''' <summary>
    ''' PremiumChangeWritten, PremiumFullterm and PremiumWritten are three independent Decimal
    ''' columns, and NormalPremium further down is a fourth. No member of this class derives one
    ''' from another. A value of 0D is left out of the payload and deserializes back to 0D.
    ''' </summary>
    <DataField("premium_chg_written")>
    <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)>
    Protected m_PremiumChangeWritten As Decimal

    Public Property PremiumChangeWritten() As Decimal
        Get
            Return m_PremiumChangeWritten
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
        End Set
    End Property

    <DataField("premium_fullterm")>
    <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
    Protected m_PremiumFullterm As Decimal

    Public Property PremiumFullterm() As Decimal
        Get
            Return m_PremiumFullterm
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PremiumFullterm, value, "PremiumFullterm", True)
        End Set
    End Property

    <DataField("premium_written")>
    <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)>
    Protected m_PremiumWritten As Decimal

    Public Property PremiumWritten() As Decimal
        Get
            Return m_PremiumWritten
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PremiumWritten, value, "PremiumWritten", True)
        End Set
    End Property

    ''' <summary>
    ''' This is the member required by IObjWithLinkNumber. It starts as String.Empty from the field
    ''' initializer. The serialization callbacks turn an empty or whitespace-only value into Nothing
    ''' only while the object is being written, then restore String.Empty.
    ''' </summary>
    <DataField("linknumber")>
    <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)>
    Protected m_LinkNumber As String = String.Empty

    Public Property LinkNumber() As String Implements Interfaces.IObjWithLinkNumber.LinkNumber
        Get
            Return m_LinkNumber
        End Get
        Set(ByVal value As String)
            ' The setter passes the value through unchanged, so Nothing can be stored here. It
            ' stays Nothing until the next serialization or deserialization callback replaces it
            ' with String.Empty.
            SetFieldValue(m_LinkNumber, value, "LinkNumber", True)
        End Set
    End Property

    <DataField("primary_policy_number")>
    <DataMember(Name:="PrimaryPolicyNumber", EmitDefaultValue:=False)>
    Protected m_PrimaryPolicyNumber As String = String.Empty

    Public Property PrimaryPolicyNumber() As String
        Get
            Return m_PrimaryPolicyNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PrimaryPolicyNumber, value, "PrimaryPolicyNumber", True)
        End Set
    End Property

    ''' <summary>
    ''' CostNew, CostCurrentValue and CostUsed (further down) are separate Decimal columns:
    ''' cost_new, cost_currentvalue and cost_used. None of them is computed from another in this
    ''' class.
    ''' </summary>
    <DataField("cost_new")>
    <DataMember(Name:="CostNew", EmitDefaultValue:=False)>
    Protected m_CostNew As Decimal

    Public Property CostNew() As Decimal
        Get
            Return m_CostNew
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CostNew, value, "CostNew", True)
        End Set
    End Property

    <DataField("cost_currentvalue")>
    <DataMember(Name:="CostCurrentValue", EmitDefaultValue:=False)>
    Protected m_CostCurrentValue As Decimal

    Public Property CostCurrentValue() As Decimal
        Get
            Return m_CostCurrentValue
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CostCurrentValue, value, "CostCurrentValue", True)
        End Set
    End Property

    ''' <summary>
    ''' WatersNavigated is free text mapped to watersnavigated, while WaterNavigatedId below is an
    ''' integer in waternavigated_id. The two are stored independently, and this class does not keep
    ''' them in step.
    ''' </summary>
    <DataField("watersnavigated")>
    <DataMember(Name:="WatersNavigated", EmitDefaultValue:=False)>
    Protected m_WatersNavigated As String = String.Empty

    Public Property WatersNavigated() As String
        Get
            Return m_WatersNavigated
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_WatersNavigated, value, "WatersNavigated", True)
        End Set
    End Property

    ''' <summary>
    ''' Mapped to the same database field as NonOwnedWatercraftNumber in Coverage.
    ''' </summary>
    <DataField("companywatercraft_num")>
    <DataMember(Name:="CompanyWatercraftNumber", EmitDefaultValue:=False)>
    Protected m_CompanyWatercraftNumber As IdValue

    Public Property CompanyWatercraftNumber() As IdValue
        Get
            ' This uses the lazy creation pattern of UnitNum. A new or deserialized watercraft
            ' gets a new IdValue on first read, so callers can use the result without a Nothing
            ' check.
            If m_CompanyWatercraftNumber Is Nothing Then
                m_CompanyWatercraftNumber = New IdValue
            End If
            Return m_CompanyWatercraftNumber
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_CompanyWatercraftNumber, value, "CompanyWatercraftNumber", True)
        End Set
    End Property

    ''' <summary>
    ''' Date that coverage is written or effective.
    ''' </summary>
    <DataField("eff_date")>
    <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
    Protected m_EffectiveDate As InsDateTime

    ''' <summary>
    ''' The getter returns m_EffectiveDate as stored, with no lazy creation. Around serialization
    ''' the callbacks switch it between its empty and nothing states, so after a write or a read a
    ''' caller sees the empty state again.
    ''' </summary>
    Public Property EffectiveDate() As InsDateTime
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
        End Set
    End Property

    <DataField("watercraftusetype_id")>
    <DataMember(Name:="WatercraftUseTypeId", EmitDefaultValue:=False)>
    Protected m_WatercraftUseTypeId As Integer

    Public Property WatercraftUseTypeId() As Integer
        Get
            Return m_WatercraftUseTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WatercraftUseTypeId, value, "WatercraftUseTypeId", True)
        End Set
    End Property

    <DataField("waternavigated_id")>
    <DataMember(Name:="WaterNavigatedId", EmitDefaultValue:=False)>
    Protected m_WaterNavigatedId As Integer

    Public Property WaterNavigatedId() As Integer
        Get
            Return m_WaterNavigatedId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WaterNavigatedId, value, "WaterNavigatedId", True)
        End Set
    End Property


    ''' <summary>
    ''' Consent To Rate Type
    ''' </summary>
    <DataField("cctype_id")>
    <DataMember(Name:="CCTypeId", EmitDefaultValue:=False)>
    Protected m_CCTypeId As Integer

    ''' <summary>
    ''' The four ConsentToRate string fields and the ConsentToRate Boolean flags further down are
    ''' separate columns. Setting CCTypeId does not change any of them.
    ''' </summary>
    Public Property CCTypeId() As Integer
        Get
            Return m_CCTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CCTypeId, value, "CCTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' ClassCode is a single string column. The ClassCodeClass1 and ClassCodeClass2 Length and
    ''' WatercraftType strings below are four more columns, each written and read on its own.
    ''' </summary>
    <DataField("class_code")>
    <DataMember(Name:="ClassCode", EmitDefaultValue:=False)>
    Protected m_ClassCode As String = String.Empty

    Public Property ClassCode() As String
        Get
            Return m_ClassCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ClassCode, value, "ClassCode", True)
        End Set
    End Property

    <DataField("cust_equip")>
    <DataMember(Name:="CustomEquipmentAmount", EmitDefaultValue:=False)>
    Protected m_CustomEquipmentAmount As Decimal

    Public Property CustomEquipmentAmount() As Decimal
        Get
            Return m_CustomEquipmentAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CustomEquipmentAmount, value, "CustomEquipmentAmount", True)
        End Set
    End Property

    ''' <summary>
    ''' Damage is a Boolean flag and DamageRemarks a separate text column. The class does not clear
    ''' the remarks when the flag is False or require remarks when it is True. False is left out of
    ''' the payload and reads back as False.
    ''' </summary>
    <DataField("damage")>
    <DataMember(Name:="Damage", EmitDefaultValue:=False)>
    Protected m_Damage As Boolean

    Public Property Damage() As Boolean
        Get
            Return m_Damage
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Damage, value, "Damage", True)
        End Set
    End Property

    <DataField("damage_remarks")>
    <DataMember(Name:="DamageRemarks", EmitDefaultValue:=False)>
    Protected m_DamageRemarks As String = String.Empty

    Public Property DamageRemarks() As String
        Get
            Return m_DamageRemarks
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DamageRemarks, value, "DamageRemarks", True)
        End Set
    End Property

    <DataField("days_lapsed")>
    <DataMember(Name:="DaysLapsed", EmitDefaultValue:=False)>
    Protected m_DaysLapsed As Integer

    Public Property DaysLapsed() As Integer
        Get
            Return m_DaysLapsed
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_DaysLapsed, value, "DaysLapsed", True)
        End Set
    End Property

    ''' <summary>
    ''' The column is dscr while the payload element is Description. The DataField string names the
    ''' database column and the DataMember Name names the payload element, so changing one renames
    ''' only that side.
    ''' </summary>
    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Description, value, "Description", True)
        End Set
    End Property

    <DataField("horsepowertype_id")>
    <DataMember(Name:="HorsepowerTypeId", EmitDefaultValue:=False)>
    Protected m_HorsepowerTypeId As Integer

    Public Property HorsepowerTypeId() As Integer
        Get
            Return m_HorsepowerTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_HorsepowerTypeId, value, "HorsepowerTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Length is kept as a String, and no parsing or validation happens here. LengthTypeId below is
    ''' a separate integer column, and the obsolete WatercraftLength further down holds an Integer
    ''' in a column of its own.
    ''' </summary>
    <DataField("length")>
    <DataMember(Name:="Length", EmitDefaultValue:=False)>
    Protected m_Length As String = String.Empty

    Public Property Length() As String
        Get
            Return m_Length
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Length, value, "Length", True)
        End Set
    End Property

    <DataField("lengthtype_id")>
    <DataMember(Name:="LengthTypeId", EmitDefaultValue:=False)>
    Protected m_LengthTypeId As Integer

    Public Property LengthTypeId() As Integer
        Get
            Return m_LengthTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_LengthTypeId, value, "LengthTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' LossFreeDiscount is a flag and LossFreeTypeId an integer column. Setting the flag to False
    ''' does not reset the type id, and setting the type id does not set the flag.
    ''' </summary>
    <DataField("loss_free_disc")>
    <DataMember(Name:="LossFreeDiscount", EmitDefaultValue:=False)>
    Protected m_LossFreeDiscount As Boolean

    Public Property LossFreeDiscount() As Boolean
        Get
            Return m_LossFreeDiscount
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_LossFreeDiscount, value, "LossFreeDiscount", True)
        End Set
    End Property

    <DataField("lossfreetype_id")>
    <DataMember(Name:="LossFreeTypeId", EmitDefaultValue:=False)>
    Protected m_LossFreeTypeId As Integer

    Public Property LossFreeTypeId() As Integer
        Get
            Return m_LossFreeTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_LossFreeTypeId, value, "LossFreeTypeId", True)
        End Set
    End Property

    <DataField("make")>
    <DataMember(Name:="Make", EmitDefaultValue:=False)>
    Protected m_Make As String = String.Empty

    Public Property Make() As String
        Get
            Return m_Make
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Make, value, "Make", True)
        End Set
    End Property

    ''' <summary>
    ''' Manual Assign
    ''' </summary>
    <DataField("manual_assign")>
    <DataMember(Name:="ManualAssign", EmitDefaultValue:=False)>
    Protected m_ManualAssign As Boolean

    Public Property ManualAssign() As Boolean
        Get
            Return m_ManualAssign
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ManualAssign, value, "ManualAssign", True)
        End Set
    End Property

    <DataField("maximumspeed")>
    <DataMember(Name:="MaximumSpeed", EmitDefaultValue:=False)>
    Protected m_MaximumSpeed As Integer

    Public Property MaximumSpeed() As Integer
        Get
            Return m_MaximumSpeed
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_MaximumSpeed, value, "MaximumSpeed", True)
        End Set
    End Property

    <DataField("model")>
    <DataMember(Name:="Model", EmitDefaultValue:=False)>
    Protected m_Model As String = String.Empty

    Public Property Model() As String
        Get
            Return m_Model
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Model, value, "Model", True)
        End Set
    End Property

    <DataField("navigationallimittype_id")>
    <DataMember(Name:="NavigationalLimitTypeId", EmitDefaultValue:=False)>
    Protected m_NavigationalLimitTypeId As Integer

    Public Property NavigationalLimitTypeId() As Integer
        Get
            Return m_NavigationalLimitTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NavigationalLimitTypeId, value, "NavigationalLimitTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' The three Occasional numbers are plain integers in the columns occassional_1_num,
    ''' occassional_2_num and occassional_3_num. The DataField strings, not the property names, pick
    ''' the columns, so they must stay as written.
    ''' </summary>
    <DataField("occassional_1_num")>
    <DataMember(Name:="Occasional1Num", EmitDefaultValue:=False)>
    Protected m_Occasional1Num As Integer

    Public Property Occasional1Num() As Integer
        Get
            Return m_Occasional1Num
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Occasional1Num, value, "Occasional1Num", True)
        End Set
    End Property

    <DataField("occassional_2_num")>
    <DataMember(Name:="Occasional2Num", EmitDefaultValue:=False)>
    Protected m_Occasional2Num As Integer

    Public Property Occasional2Num() As Integer
        Get
            Return m_Occasional2Num
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Occasional2Num, value, "Occasional2Num", True)
        End Set
    End Property

    <DataField("occassional_3_num")>
    <DataMember(Name:="Occasional3Num", EmitDefaultValue:=False)>
    Protected m_Occasional3Num As Integer

    Public Property Occasional3Num() As Integer
        Get
            Return m_Occasional3Num
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Occasional3Num, value, "Occasional3Num", True)
        End Set
    End Property

    <DataField("points")>
    <DataMember(Name:="Points", EmitDefaultValue:=False)>
    Protected m_Points As Integer

    Public Property Points() As Integer
        Get
            Return m_Points
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Points, value, "Points", True)
        End Set
    End Property

    <DataField("powertype_id")>
    <DataMember(Name:="PowerTypeId", EmitDefaultValue:=False)>
    Protected m_PowerTypeId As Integer

    Public Property PowerTypeId() As Integer
        Get
            Return m_PowerTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PowerTypeId, value, "PowerTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' This field is left out of the payload when Nothing. OnDeserializedMethod does not restore
    ''' it, and the getter creates no default, so a deserialized watercraft without a principal
    ''' driver has Nothing here.
    ''' </summary>
    <DataField("principal_driver_num")>
    <DataMember(Name:="PrincipalDriverNum", EmitDefaultValue:=False)>
    Protected m_PrincipalDriverNum As IdValue

    Public Property PrincipalDriverNum() As IdValue
        Get
            ' Unlike UnitNum, PackageUnitNum and CompanyWatercraftNumber, this getter has no lazy
            ' creation, so it returns Nothing until a value is set.
            Return m_PrincipalDriverNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_PrincipalDriverNum, value, "PrincipalDriverNum", True)
        End Set
    End Property

    <DataField("prior_insurance_disc")>
    <DataMember(Name:="PriorInsuranceDiscount", EmitDefaultValue:=False)>
    Protected m_PriorInsuranceDiscount As Boolean

    Public Property PriorInsuranceDiscount() As Boolean
        Get
            Return m_PriorInsuranceDiscount
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_PriorInsuranceDiscount, value, "PriorInsuranceDiscount", True)
        End Set
    End Property

    <DataField("prior_months_with_company")>
    <DataMember(Name:="PriorMonthsWithCompany", EmitDefaultValue:=False)>
    Protected m_PriorMonthsWithCompany As Integer

    Public Property PriorMonthsWithCompany() As Integer
        Get
            Return m_PriorMonthsWithCompany
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PriorMonthsWithCompany, value, "PriorMonthsWithCompany", True)
        End Set
    End Property

    ''' <summary>
    ''' PurchasedDate goes through the same serialization callbacks as EffectiveDate. These are the
    ''' only two InsDateTime fields in the class.
    ''' </summary>
    <DataField("purchased_date")>
    <DataMember(Name:="PurchasedDate", EmitDefaultValue:=False)>
    Protected m_PurchasedDate As InsDateTime

    Public Property PurchasedDate() As InsDateTime
        Get
            Return m_PurchasedDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_PurchasedDate, value, "PurchasedDate", True)
        End Set
    End Property

    <DataField("symbol")>
    <DataMember(Name:="Symbol", EmitDefaultValue:=False)>
    Protected m_Symbol As Integer

    Public Property Symbol() As Integer
        Get
            Return m_Symbol
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Symbol, value, "Symbol", True)
        End Set
    End Property

    ''' <summary>
    ''' TerritoryNum is a stored value only. TerritoryAddress further down exposes the garaging
    ''' address through IPDetObjWithTerritoryNum, but nothing in this class recomputes TerritoryNum
    ''' from it. StatisticalTerritory below is a separate column.
    ''' </summary>
    <DataField("territory_num")>
    <DataMember(Name:="TerritoryNum", EmitDefaultValue:=False)>
    Protected m_TerritoryNum As Integer

    Public Property TerritoryNum() As Integer
        Get
            Return m_TerritoryNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_TerritoryNum, value, "TerritoryNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Vin and SerialNumber are separate string columns (vin and serial_number). Neither setter
    ''' trims or validates its value or copies it into the other.
    ''' </summary>
    <DataField("vin")>
    <DataMember(Name:="Vin", EmitDefaultValue:=False)>
    Protected m_Vin As String = String.Empty

    Public Property Vin() As String
        Get
            Return m_Vin
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Vin, value, "Vin", True)
        End Set
    End Property

    ''' <summary>
    ''' WatercraftHullAgeId, WatercraftHullMaterialTypeId and WatercraftHullTypeId are three
    ''' separate integer columns. TypeClass1Id and TypeClass2Id further down map to
    ''' hulltypeclassi_id and hulltypeclassii_id and are also set independently.
    ''' </summary>
    <DataField("watercrafthullage_id")>
    <DataMember(Name:="WatercraftHullAgeId", EmitDefaultValue:=False)>
    Protected m_WatercraftHullAgeId As Integer

    Public Property WatercraftHullAgeId() As Integer
        Get
            Return m_WatercraftHullAgeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WatercraftHullAgeId, value, "WatercraftHullAgeId", True)
        End Set
    End Property

    <DataField("watercrafthullmaterialtype_id")>
    <DataMember(Name:="WatercraftHullMaterialTypeId", EmitDefaultValue:=False)>
    Protected m_WatercraftHullMaterialTypeId As Integer

    Public Property WatercraftHullMaterialTypeId() As Integer
        Get
            Return m_WatercraftHullMaterialTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WatercraftHullMaterialTypeId, value, "WatercraftHullMaterialTypeId", True)
        End Set
    End Property

    <DataField("watercrafthulltype_id")>
    <DataMember(Name:="WatercraftHullTypeId", EmitDefaultValue:=False)>
    Protected m_WatercraftHullTypeId As Integer

    Public Property WatercraftHullTypeId() As Integer
        Get
            Return m_WatercraftHullTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WatercraftHullTypeId, value, "WatercraftHullTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Here the column name ends in classi where the member uses Class1, and the Class2 members
    ''' below map to columns with classii. Keep the DataField strings as they are when renaming
    ''' members.
    ''' </summary>
    <DataField("classcodeclassilength")>
    <DataMember(Name:="ClassCodeClass1Length", EmitDefaultValue:=False)>
    Protected m_ClassCodeClass1Length As String = String.Empty

    Public Property ClassCodeClass1Length() As String
        Get
            Return m_ClassCodeClass1Length
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ClassCodeClass1Length, value, "ClassCodeClass1Length", True)
        End Set
    End Property

    <DataField("stat_territory")>
    <DataMember(Name:="StatisticalTerritory", EmitDefaultValue:=False)>
    Protected m_StatisticalTerritory As Integer

    Public Property StatisticalTerritory() As Integer
        Get
            Return m_StatisticalTerritory
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_StatisticalTerritory, value, "StatisticalTerritory", True)
        End Set
    End Property

    <DataField("classcodeclassiilength")>
    <DataMember(Name:="ClassCodeClass2Length", EmitDefaultValue:=False)>
    Protected m_ClassCodeClass2Length As String = String.Empty

    Public Property ClassCodeClass2Length() As String
        Get
            Return m_ClassCodeClass2Length
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ClassCodeClass2Length, value, "ClassCodeClass2Length", True)
        End Set
    End Property

    <DataField("classcodeclassiiwatercrafttype")>
    <DataMember(Name:="ClassCodeClass2WatercraftType", EmitDefaultValue:=False)>
    Protected m_ClassCodeClass2WatercraftType As String = String.Empty

    Public Property ClassCodeClass2WatercraftType() As String
        Get
            Return m_ClassCodeClass2WatercraftType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ClassCodeClass2WatercraftType, value, "ClassCodeClass2WatercraftType", True)
        End Set
    End Property

    <DataField("classcodeclassiwatercrafttype")>
    <DataMember(Name:="ClassCodeClass1WatercraftType", EmitDefaultValue:=False)>
    Protected m_ClassCodeClass1WatercraftType As String = String.Empty

    Public Property ClassCodeClass1WatercraftType() As String
        Get
            Return m_ClassCodeClass1WatercraftType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ClassCodeClass1WatercraftType, value, "ClassCodeClass1WatercraftType", True)
        End Set
    End Property

    ''' <summary>
    ''' Watercraft year.
    ''' </summary>
    <DataField("year")>
    <DataMember(Name:="Year", EmitDefaultValue:=False)>
    Protected m_Year As Integer

    ''' <summary>
    ''' Year is an Integer with no range check. 0 means unset and is left out of the payload.
    ''' </summary>
    Public Property Year() As Integer
        Get
            Return m_Year
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_Year, value, "Year", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfItems is a stored column. It is not computed from ScheduledItems or any other
    ''' collection, so it can differ from ScheduledItems.Count.
    ''' </summary>
    <DataField("number_of_items")>
    <DataMember(Name:="NumberOfItems", EmitDefaultValue:=False)>
    Protected m_NumberOfItems As Integer

    Public Property NumberOfItems() As Integer
        Get
            Return m_NumberOfItems
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NumberOfItems, value, "NumberOfItems", True)
        End Set
    End Property

    <DataField("hulltypeclassi_id")>
    <DataMember(Name:="TypeClass1Id", EmitDefaultValue:=False)>
    Protected m_TypeClass1Id As Integer

    Public Property TypeClass1Id() As Integer
        Get
            Return m_TypeClass1Id
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_TypeClass1Id, value, "TypeClass1Id", True)
        End Set
    End Property

    <DataField("hulltypeclassii_id")>
    <DataMember(Name:="TypeClass2Id", EmitDefaultValue:=False)>
    Protected m_TypeClass2Id As Integer

    Public Property TypeClass2Id() As Integer
        Get
            Return m_TypeClass2Id
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_TypeClass2Id, value, "TypeClass2Id", True)
        End Set
    End Property

    ''' <summary>
    ''' This free text is kept apart from the Motors collection. Adding or removing Motor objects
    ''' does not change it.
    ''' </summary>
    <DataField("other_motor_dscr")>
    <DataMember(Name:="OtherMotorDescription", EmitDefaultValue:=False)>
    Protected m_OtherMotorDescription As String = String.Empty

    Public Property OtherMotorDescription() As String
        Get
            Return m_OtherMotorDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_OtherMotorDescription, value, "OtherMotorDescription", True)
        End Set
    End Property

    <DataField("serial_number")>
    <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)>
    Protected m_SerialNumber As String = String.Empty

    Public Property SerialNumber() As String
        Get
            Return m_SerialNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_SerialNumber, value, "SerialNumber", True)
        End Set
    End Property

    <DataField("cost_used")>
    <DataMember(Name:="CostUsed", EmitDefaultValue:=False)>
    Protected m_CostUsed As Decimal

    Public Property CostUsed() As Decimal
        Get
            Return m_CostUsed
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CostUsed, value, "CostUsed", True)
        End Set
    End Property

    ''' <summary>
    ''' Class2InsuredValue, Class2InsuredValueOfBoat and Class2ReplacementCostEstimate are three
    ''' independent Decimal columns. Nothing here sums or compares them.
    ''' </summary>
    <DataField("class2_insured_value")>
    <DataMember(Name:="Class2InsuredValue", EmitDefaultValue:=False)>
    Protected m_Class2InsuredValue As Decimal

    Public Property Class2InsuredValue() As Decimal
        Get
            Return m_Class2InsuredValue
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_Class2InsuredValue, value, "Class2InsuredValue", True)
        End Set
    End Property

    <DataField("class2_insured_value_of_boat")>
    <DataMember(Name:="Class2InsuredValueOfBoat", EmitDefaultValue:=False)>
    Protected m_Class2InsuredValueOfBoat As Decimal

    Public Property Class2InsuredValueOfBoat() As Decimal
        Get
            Return m_Class2InsuredValueOfBoat
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_Class2InsuredValueOfBoat, value, "Class2InsuredValueOfBoat", True)
        End Set
    End Property

    <DataField("class2_replacement_cost_estimate")>
    <DataMember(Name:="Class2ReplacementCostEstimate", EmitDefaultValue:=False)>
    Protected m_Class2ReplacementCostEstimate As Decimal

    Public Property Class2ReplacementCostEstimate() As Decimal
        Get
            Return m_Class2ReplacementCostEstimate
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_Class2ReplacementCostEstimate, value, "Class2ReplacementCostEstimate", True)
        End Set
    End Property

    ''' <summary>
    ''' OtherNavigation is a text column kept apart from NavigationalLimitTypeId and
    ''' WaterNavigatedId. None of the three setters touches the others.
    ''' </summary>
    <DataField("other_navigation")>
    <DataMember(Name:="OtherNavigation", EmitDefaultValue:=False)>
    Protected m_OtherNavigation As String = String.Empty

    Public Property OtherNavigation() As String
        Get
            Return m_OtherNavigation
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_OtherNavigation, value, "OtherNavigation", True)
        End Set
    End Property

    ''' <summary>
    ''' CoverageTypeId is a single integer on the watercraft row. It is not derived from the
    ''' Coverages collection, whose items are linked through WatercraftCoverageLink rows.
    ''' </summary>
    <DataField("coveragetype_id")>
    <DataMember(Name:="CoverageTypeId", EmitDefaultValue:=False)>
    Protected m_CoverageTypeId As Integer

    Public Property CoverageTypeId() As Integer
        Get
            Return m_CoverageTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CoverageTypeId, value, "CoverageTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' The four ConsentToRate strings appear in all three serialization callbacks. An empty one is
    ''' therefore left out on write and comes back as String.Empty.
    ''' </summary>
    <DataField("ctr_cov_eliminated_liability")>
    <DataMember(Name:="ConsentToRateEliminatedLiability", EmitDefaultValue:=False)>
    Protected m_ConsentToRateEliminatedLiability As String = String.Empty

    Public Property ConsentToRateEliminatedLiability() As String
        Get
            Return m_ConsentToRateEliminatedLiability
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ConsentToRateEliminatedLiability, value, "ConsentToRateEliminatedLiability", True)
        End Set
    End Property

    <DataField("ctr_cov_eliminated_physical_damage")>
    <DataMember(Name:="ConsentToRateEliminatedPhysicalDamage", EmitDefaultValue:=False)>
    Protected m_ConsentToRateEliminatedPhysicalDamage As String = String.Empty

    Public Property ConsentToRateEliminatedPhysicalDamage() As String
        Get
            Return m_ConsentToRateEliminatedPhysicalDamage
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ConsentToRateEliminatedPhysicalDamage, value, "ConsentToRateEliminatedPhysicalDamage", True)
        End Set
    End Property

    <DataField("ctr_cov_involved_liability")>
    <DataMember(Name:="ConsentToRateInvolvedLiability", EmitDefaultValue:=False)>
    Protected m_ConsentToRateInvolvedLiability As String = String.Empty

    Public Property ConsentToRateInvolvedLiability() As String
        Get
            Return m_ConsentToRateInvolvedLiability
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ConsentToRateInvolvedLiability, value, "ConsentToRateInvolvedLiability", True)
        End Set
    End Property

    <DataField("ctr_cov_involved_physical_damage")>
    <DataMember(Name:="ConsentToRateInvolvedPhysicalDamage", EmitDefaultValue:=False)>
    Protected m_ConsentToRateInvolvedPhysicalDamage As String = String.Empty

    Public Property ConsentToRateInvolvedPhysicalDamage() As String
        Get
            Return m_ConsentToRateInvolvedPhysicalDamage
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ConsentToRateInvolvedPhysicalDamage, value, "ConsentToRateInvolvedPhysicalDamage", True)
        End Set
    End Property

    ''' <summary>
    ''' PhysicalDamageIncludingTransportationAmount
    ''' </summary>
    <DataField("physicaldamageamount")>
    <DataMember(Name:="PhysicalDamageAmount", EmitDefaultValue:=False)>
    Protected m_PhysicalDamageAmount As Decimal

    ''' <summary>
    ''' PhysicalDamageAmount, PhysicalDamageConsentToRate, PhysicalDamageDescription,
    ''' PhysicalDamageIndividualRiskFiling and PhysicalDamageNone are independent columns. Setting
    ''' PhysicalDamageNone to True does not clear the amount, the description or the other flags.
    ''' </summary>
    Public Property PhysicalDamageAmount() As Decimal
        Get
            Return m_PhysicalDamageAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PhysicalDamageAmount, value, "PhysicalDamageAmount", True)
        End Set
    End Property

    ''' <summary>
    ''' PhysicalDamageIncludingTransportationConsentToRate
    ''' </summary>
    <DataField("physicaldamagectr")>
    <DataMember(Name:="PhysicalDamageConsentToRate", EmitDefaultValue:=False)>
    Protected m_PhysicalDamageConsentToRate As Boolean

    Public Property PhysicalDamageConsentToRate() As Boolean
        Get
            Return m_PhysicalDamageConsentToRate
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_PhysicalDamageConsentToRate, value, "PhysicalDamageConsentToRate", True)
        End Set
    End Property

    <DataField("physicaldamagedescription")>
    <DataMember(Name:="PhysicalDamageDescription", EmitDefaultValue:=False)>
    Protected m_PhysicalDamageDescription As String = String.Empty

    Public Property PhysicalDamageDescription() As String
        Get
            Return m_PhysicalDamageDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PhysicalDamageDescription, value, "PhysicalDamageDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' PhysicalDamageIndividualRiskFilingFlag
    ''' </summary>
    <DataField("physicaldamageirf")>
    <DataMember(Name:="PhysicalDamageIndividualRiskFiling", EmitDefaultValue:=False)>
    Protected m_PhysicalDamageIndividualRiskFiling As Boolean

    Public Property PhysicalDamageIndividualRiskFiling() As Boolean
        Get
            Return m_PhysicalDamageIndividualRiskFiling
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_PhysicalDamageIndividualRiskFiling, value, "PhysicalDamageIndividualRiskFiling", True)
        End Set
    End Property

    ''' <summary>
    ''' PhysicalDamageNoCoverageFlag
    ''' </summary>
    <DataField("physicaldamagenone")>
    <DataMember(Name:="PhysicalDamageNone", EmitDefaultValue:=False)>
    Protected m_PhysicalDamageNone As Boolean

    Public Property PhysicalDamageNone() As Boolean
        Get
            Return m_PhysicalDamageNone
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_PhysicalDamageNone, value, "PhysicalDamageNone", True)
        End Set
    End Property

    ''' <summary>
    ''' LiabilityAmount
    ''' </summary>
    <DataField("liabilityamount")>
    <DataMember(Name:="LiabilityAmount", EmitDefaultValue:=False)>
    Protected m_LiabilityAmount As Decimal

    ''' <summary>
    ''' The Liability fields match the PhysicalDamage group one for one: amount, consent-to-rate
    ''' flag, description, individual-risk-filing flag and none flag. They are likewise set
    ''' independently of each other and of that group.
    ''' </summary>
    Public Property LiabilityAmount() As Decimal
        Get
            Return m_LiabilityAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_LiabilityAmount, value, "LiabilityAmount", True)
        End Set
    End Property

    ''' <summary>
    ''' LiabilityConsentToRateFlag
    ''' </summary>
    <DataField("liabilityctr")>
    <DataMember(Name:="LiabilityConsentToRate", EmitDefaultValue:=False)>
    Protected m_LiabilityConsentToRate As Boolean

    Public Property LiabilityConsentToRate() As Boolean
        Get
            Return m_LiabilityConsentToRate
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_LiabilityConsentToRate, value, "LiabilityConsentToRate", True)
        End Set
    End Property

    ''' <summary>
    ''' LiabilityDescription
    ''' </summary>
    <DataField("liabilitydescription")>
    <DataMember(Name:="LiabilityDescription", EmitDefaultValue:=False)>
    Protected m_LiabilityDescription As String = String.Empty

    Public Property LiabilityDescription() As String
        Get
            Return m_LiabilityDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_LiabilityDescription, value, "LiabilityDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' LiabilityIndividualRiskFilingFlag
    ''' </summary>
    <DataField("liabilityirf")>
    <DataMember(Name:="LiabilityIndividualRiskFiling", EmitDefaultValue:=False)>
    Protected m_LiabilityIndividualRiskFiling As Boolean

    Public Property LiabilityIndividualRiskFiling() As Boolean
        Get
            Return m_LiabilityIndividualRiskFiling
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_LiabilityIndividualRiskFiling, value, "LiabilityIndividualRiskFiling", True)
        End Set
    End Property

    ''' <summary>
    ''' LiabilityNoCoverageFlag
    ''' </summary>
    <DataField("liabilitynone")>
    <DataMember(Name:="LiabilityNone", EmitDefaultValue:=False)>
    Protected m_LiabilityNone As Boolean

    Public Property LiabilityNone() As Boolean
        Get
            Return m_LiabilityNone
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_LiabilityNone, value, "LiabilityNone", True)
        End Set
    End Property

    ''' <summary>
    ''' AccessoriesAmount
    ''' </summary>
    <DataField("accessorieamount")>
    <DataMember(Name:="AccessoriesAmount", EmitDefaultValue:=False)>
    Protected m_AccessoriesAmount As Decimal

    ''' <summary>
    ''' AccessoriesAmount maps to the column accessorieamount and IncreasedAccessoriesAmount to
    ''' increasedaccamt. The two amounts are stored side by side and are not added together here.
    ''' </summary>
    Public Property AccessoriesAmount() As Decimal
        Get
            Return m_AccessoriesAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_AccessoriesAmount, value, "AccessoriesAmount", True)
        End Set
    End Property

    ''' <summary>
    ''' AccessoriesDescription
    ''' </summary>
    <DataField("accessoriedescription")>
    <DataMember(Name:="AccessoriesDescription", EmitDefaultValue:=False)>
    Protected m_AccessoriesDescription As String = String.Empty

    Public Property AccessoriesDescription() As String
        Get
            Return m_AccessoriesDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_AccessoriesDescription, value, "AccessoriesDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' IncreasedAccessoriesAmount
    ''' </summary>
    <DataField("increasedaccamt")>
    <DataMember(Name:="IncreasedAccessoriesAmount", EmitDefaultValue:=False)>
    Protected m_IncreasedAccessoriesAmount As Decimal

    Public Property IncreasedAccessoriesAmount() As Decimal
        Get
            Return m_IncreasedAccessoriesAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_IncreasedAccessoriesAmount, value, "IncreasedAccessoriesAmount", True)
        End Set
    End Property

    ''' <summary>
    ''' PersonalPropertyAmount
    ''' </summary>
    <DataField("personalpropertyamount")>
    <DataMember(Name:="PersonalPropertyAmount", EmitDefaultValue:=False)>
    Protected m_PersonalPropertyAmount As Decimal

    ''' <summary>
    ''' PersonalPropertyAmount and IncreasedPersonalPropertyAmount (column increasedperprop) are
    ''' stored separately, as with the accessories amounts above.
    ''' </summary>
    Public Property PersonalPropertyAmount() As Decimal
        Get
            Return m_PersonalPropertyAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PersonalPropertyAmount, value, "PersonalPropertyAmount", True)
        End Set
    End Property

    ''' <summary>
    ''' PersonalPropertyDescription
    ''' </summary>
    <DataField("personalpropertydescription")>
    <DataMember(Name:="PersonalPropertyDescription", EmitDefaultValue:=False)>
    Protected m_PersonalPropertyDescription As String = String.Empty

    Public Property PersonalPropertyDescription() As String
        Get
            Return m_PersonalPropertyDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PersonalPropertyDescription, value, "PersonalPropertyDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' IncreasedPersonalPropertyAmount
    ''' </summary>
    <DataField("increasedperprop")>
    <DataMember(Name:="IncreasedPersonalPropertyAmount", EmitDefaultValue:=False)>
    Protected m_IncreasedPersonalPropertyAmount As Decimal

    Public Property IncreasedPersonalPropertyAmount() As Decimal
        Get
            Return m_IncreasedPersonalPropertyAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_IncreasedPersonalPropertyAmount, value, "IncreasedPersonalPropertyAmount", True)
        End Set
    End Property

    ''' <summary>
    ''' SameAsHome
    ''' </summary>
    <DataField("same_as_home")>
    <DataMember(Name:="SameAsHome", EmitDefaultValue:=False)>
    Protected m_SameAsHome As Boolean

    ''' <summary>
    ''' SameAsHome is a stored flag only. It does not tie GaragingAddress to any other address in
    ''' this class.
    ''' </summary>
    Public Property SameAsHome() As Boolean
        Get
            Return m_SameAsHome
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_SameAsHome, value, "SameAsHome", True)
        End Set
    End Property


    ''' <summary>
    ''' Normal Premium
    ''' </summary>
    <DataField("normal_premium")>
    <DataMember(Name:="NormalPremium", EmitDefaultValue:=False)>
    Protected m_NormalPremium As Decimal

    Public Property NormalPremium() As Decimal
        Get
            Return m_NormalPremium
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_NormalPremium, value, "NormalPremium", True)
        End Set
    End Property


#Region "NON TABLE PROPERTY"
    ''' <remarks>
    ''' Go to database field added_policyimage_num to get the original policy image num.
    ''' example: The original policy image is 9 and the current policyimage is 11. When the
    ''' details were added in the policy imange 11, they were added to the database with 11
    ''' to the database as added policy image. The added_policyimage_num is 11. Then the 
    ''' current policy image is 14, all details added in or before the 11 are displayed. 
    ''' When the policy image number 14 is changed to original policy image 11, the database 
    ''' field added_policyimage_num can be used to get the original policy image 11.
    ''' </remarks>
    <DataField("added_policyimage_num")>
    <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)>
    Protected m_AddedImageNum As Integer

    ''' <summary>
    ''' Read together with DeletedImageNum to decide in which policy images this watercraft is
    ''' shown.
    ''' </summary>
    Public Property AddedImageNum() As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
        Get
            Return m_AddedImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
        End Set
    End Property

    ''' <remarks> Use new database field deleted_policyimage_num to find the original policy image number 
    ''' that the detail is deleted.</remarks>
    <DataField("deleted_policyimage_num")>
    <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)>
    Protected m_DeletedImageNum As Integer

    ''' <summary>
    ''' DeletedImageNum is an Integer with EmitDefaultValue:=False, so 0 is left out of the payload
    ''' and reads back as 0. This class does not itself compare AddedImageNum with DeletedImageNum.
    ''' </summary>
    Public Property DeletedImageNum() As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
        Get
            Return m_DeletedImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
        End Set
    End Property


#End Region

#Region "  Collection Property"

    ''' <summary>
    ''' All coverage object in a collection for a business object
    ''' </summary>
    <LinkTable("WatercraftCoverageLink", New String() {"policy_id", "policyimage_num",
    "coverage_num", "watercraft_num"},
        New String() {"detailstatuscode_id", "coveragecode_id", "subcoveragecode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
    <CoverageExposure(Enums.CoverageExposureID.coveredWatercraft)>
    Public Property Coverages As InsCollection(Of Coverage) Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages.Coverages
        Get
            ' Never returns Nothing. Code that walks coverages, such as GetCoverageCodeIds, can
            ' rely on that.
            If m_Coverages Is Nothing Then
                m_Coverages = New InsCollection(Of Coverage)
            End If
            ' The coverage LinkTable is the only link table on this class whose key array puts the
            ' child number, coverage_num, before watercraft_num. It is also the only one that
            ' lists coveragecode_id and subcoveragecode_id among its extra columns.
            Return m_Coverages
        End Get
        Set(ByVal value As InsCollection(Of Coverage))
            ' Collection and child-object setters pass False as the last SetFieldValue argument,
            ' while plain fields pass True. New members should follow the same split.
            SetFieldValue(m_Coverages, value, "Coverages", False)
        End Set
    End Property

    ''' <summary>
    ''' Get coverage code collection
    ''' </summary>
    Public Function GetCoverageCodeIds() As Integer() Implements Interfaces.IPDetObjWithCoverages.GetCoverageCodeIds

        ' Reads through Coverages, so a watercraft with no coverages gives the result for an empty
        ' collection rather than failing on Nothing.
        Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
    End Function

    ''' <summary>
    ''' All additional interest object in a collection for a business object
    ''' </summary>
    <LinkTable("WatercraftAdditionalInterestLink", New String() {"policy_id", "policyimage_num", "watercraft_num", "additionalinterest_num"},
        New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
    Public Property AdditionalInterests As InsCollection(Of AdditionalInterest)
        Get
            ' AdditionalInterests is created on first read like Coverages. Its link rows in
            ' WatercraftAdditionalInterestLink are keyed by policy_id, policyimage_num,
            ' watercraft_num and additionalinterest_num, in that order.
            If m_AdditionalInterests Is Nothing Then
                m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
            End If
            Return m_AdditionalInterests
        End Get
        Set(ByVal value As InsCollection(Of AdditionalInterest))
            ' Assigning Nothing is allowed. The next read of the property replaces it with an
            ' empty collection without calling SetFieldValue.
            SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
        End Set
    End Property

    ''' <summary>
    ''' Has a DataMember but no DataField, so it is exchanged between services but not mapped to a
    ''' watercraft column. Its saving goes through the Children list.
    ''' </summary>
    <DataMember(Name:="GaragingAddress", EmitDefaultValue:=False)>
    Protected m_GaragingAddress As WatercraftGarage

    ''' <summary>
    ''' There is no lazy creation here. Reading this on a watercraft without a garaging address
    ''' gives Nothing, which TerritoryAddress below checks for and the Children entry passes on as
    ''' is.
    ''' </summary>
    Public Property GaragingAddress As WatercraftGarage
        Get
            Return m_GaragingAddress
        End Get
        Set(ByVal value As WatercraftGarage)
            SetFieldValue(m_GaragingAddress, value, "GaragingAddress", False)
        End Set
    End Property


    ''' <summary>
    ''' Declared Private, so it can only be reached through an IPDetObjWithTerritoryNum reference,
    ''' never as a member of a Watercraft variable.
    ''' </summary>
    Private ReadOnly Property TerritoryAddress As Address Implements Interfaces.IPDetObjWithTerritoryNum.TerritoryAddress
        Get
            ' The territory lookup uses the garaging address only. When no garaging address is
            ' set, this returns Nothing instead of throwing.
            If GaragingAddress IsNot Nothing Then
                Return GaragingAddress.Address
            End If
            Return Nothing
        End Get
    End Property


    ''' <summary>
    ''' Modifier
    ''' </summary>
    <LinkTable("WatercraftModifierLink", New String() {"policy_id", "policyimage_num", "watercraft_num", "modifier_num"},
        New String() {"detailstatuscode_id", "added_date", "pcadded_date",
        "packagepart_num", "last_modified_date"})>
    Public Property Modifiers As InsCollection(Of Modifier) Implements Interfaces.IPDetObjWithModifiers.Modifiers
        Get
            ' Never returns Nothing. The interface member IPDetObjWithModifiers.Modifiers
            ' therefore always gives a collection, possibly empty.
            If m_Modifiers Is Nothing Then
                m_Modifiers = New InsCollection(Of Modifier)
            End If
            Return m_Modifiers
        End Get
        Set(ByVal value As InsCollection(Of Modifier))
            SetFieldValue(m_Modifiers, value, "Modifiers", False)
        End Set
    End Property

    ''' <summary>
    ''' All scheduled item object in a collection for a business object
    ''' </summary>
    Public Property ScheduledItems As InsCollection(Of ScheduledItem)
        Get
            ' Unlike Coverages, AdditionalInterests, Modifiers and PolicyUnderwritings, this
            ' property has no LinkTable attribute. It is still registered in the Children list
            ' below, as are Trailers and Motors, which also have no LinkTable.
            If m_ScheduledItems Is Nothing Then
                m_ScheduledItems = New InsCollection(Of ScheduledItem)
            End If
            Return m_ScheduledItems
        End Get
        Set(ByVal value As InsCollection(Of ScheduledItem))
            SetFieldValue(m_ScheduledItems, value, "ScheduledItems", False)
        End Set
    End Property


    ''' <summary>
    ''' Link rows for this collection are keyed by policy_id, policyimage_num, watercraft_num and
    ''' policyunderwriting_num. The extra columns are the same five names used on the modifier and
    ''' additional interest links, in a different order from the modifier link.
    ''' </summary>
    <LinkTable("WatercraftPolicyUnderwritingLink", New String() {"policy_id", "policyimage_num", "watercraft_num", "policyunderwriting_num"},
        New String() {"detailstatuscode_id", "added_date", "pcadded_date",
                       "last_modified_date", "packagepart_num"})>
    Public Property PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)
        Get
            If m_PolicyUnderwritings Is Nothing Then
                m_PolicyUnderwritings = New InsCollection(Of PolicyUnderwriting)
            End If
            Return m_PolicyUnderwritings
        End Get
        Set(ByVal value As InsCollection(Of PolicyUnderwriting))
            SetFieldValue(m_PolicyUnderwritings, value, "PolicyUnderwritings", False)
        End Set
    End Property


    ''' <summary>
    ''' All Trailer object in a collection for a business object
    ''' </summary>
    Public Property Trailers As InsCollection(Of Trailer)
        Get
            ' The backing field is named m_Trailer, but the change name passed to SetFieldValue
            ' and the Children entry use "Trailers".
            If m_Trailer Is Nothing Then
                m_Trailer = New InsCollection(Of Trailer)
            End If
            Return m_Trailer
        End Get
        Set(ByVal value As InsCollection(Of Trailer))
            SetFieldValue(m_Trailer, value, "Trailers", False)
        End Set
    End Property

    ''' <summary>
    ''' All Motor object in a collection for a business object
    ''' </summary>
    Public Property Motors As InsCollection(Of Motor)
        Get
            ' The backing field is named m_Motor, while the change name and Children entry use
            ' "Motors".
            If m_Motor Is Nothing Then
                m_Motor = New InsCollection(Of Motor)
            End If
            Return m_Motor
        End Get
        Set(ByVal value As InsCollection(Of Motor))
            SetFieldValue(m_Motor, value, "Motors", False)
        End Set
    End Property

#End Region

#Region "Third party data"

    ''' <summary>
    ''' Like GaragingAddress, this is a DataMember without a DataField. It is carried in the payload
    ''' and reached through Children, not through a watercraft column.
    ''' </summary>
    <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
    Protected m_ThirdPartyData As ThirdParty.ThirdPartyData

    Public Property ThirdPartyData() As ThirdParty.ThirdPartyData
        Get
            ' Created on first read so callers never get Nothing.
            If m_ThirdPartyData Is Nothing Then
                m_ThirdPartyData = New ThirdParty.ThirdPartyData
                'Don't take value for this one
                m_ThirdPartyData.ResetIsChanged()
            End If
            ' ResetIsChanged is called only here among the lazy getters of this class, right after
            ' the new ThirdPartyData is built. The collection and IdValue getters make no such
            ' call on the objects they create.
            Return m_ThirdPartyData
        End Get
        Set(ByVal value As ThirdParty.ThirdPartyData)
            SetFieldValue(m_ThirdPartyData, value, "ThirdPartyData", False)
        End Set
    End Property

#End Region

#End Region

    ''' <summary>
    ''' Watercraft Length for ASL 27 and 29 products
    ''' </summary>
    <DataField("watercraftlength")>
    <DataMember(Name:="WatercraftLength", EmitDefaultValue:=False)>
    Protected m_WatercraftLength As Integer

    ''' <summary>
    ''' Length is a String while this property is an Integer, so moving values from here to Length
    ''' needs a conversion.
    ''' </summary>
    <Obsolete("Duplicate field, will be removed in 516; use Length instead")>
    Public Property WatercraftLength() As Integer
        Get
            ' m_WatercraftLength and m_Length are separate fields in separate columns. Setting
            ' WatercraftLength never updates Length, and Length is not read here.
            Return m_WatercraftLength
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WatercraftLength, value, "WatercraftLength", True)
        End Set
    End Property

#Region "Children Process"

    ''' <summary>
    ''' Excluded from binary serialization. The cached children list belongs to this instance only
    ''' and is rebuilt when needed.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of Watercraft)
    ''' <summary>
    ''' These are the backing fields for the collection properties above. They carry DataMember
    ''' names but no DataField, so they are exchanged in the payload but not mapped to a watercraft
    ''' column. A Nothing field is left out of the payload, while an empty collection is not a
    ''' default value and is written.
    ''' </summary>
    <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
    Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
    <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
    Protected m_Coverages As InsCollection(Of Coverage)
    <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
    Protected m_Modifiers As InsCollection(Of Modifier)
    ''' <summary>
    ''' The field is m_Motor but its DataMember name is Motors, which matches the SetFieldValue name
    ''' and the Children key. Renaming the field therefore does not change the payload.
    ''' </summary>
    <DataMember(Name:="Motors", EmitDefaultValue:=False)>
    Protected m_Motor As InsCollection(Of Motor)
    <DataMember(Name:="PolicyUnderwritings", EmitDefaultValue:=False)>
    Protected m_PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)
    <DataMember(Name:="ScheduledItems", EmitDefaultValue:=False)>
    Protected m_ScheduledItems As InsCollection(Of ScheduledItem)
    ''' <summary>
    ''' As with m_Motor, the payload name Trailers comes from the DataMember attribute, not from the
    ''' field name m_Trailer.
    ''' </summary>
    <DataMember(Name:="Trailers", EmitDefaultValue:=False)>
    Protected m_Trailer As InsCollection(Of Trailer)

    ''' <remarks> This is used in Children Process </remarks>
    Public Overrides ReadOnly Property Children As Children
        Get
            ' The list is built on first access and then cached. m_Children is NonSerialized and
            ' has no DataMember, so a deserialized copy rebuilds the list the next time it is
            ' read. Only children registered below are part of the list used for Save and
            ' CopyObject. A new collection or child-object property must be added here as well.
            If m_Children Is Nothing Then
                ' Passes MyBase.Children so the base class's children stay in the list ahead of
                ' this class's own entries.
                m_Children = New Children(Of Watercraft)(MyBase.Children)
                ' add all collection objects and
                ' single objects into a list
                ' used for Save & CopyObject process
                m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                ' Each entry gives the change name, a getter and a setter. The getters read
                ' through the public properties, so calling them on a new watercraft creates an
                ' empty collection for every collection entry.
                m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                ' GaragingAddress is the only entry whose getter can return Nothing. The other
                ' eight getters registered here create a value on first read.
                m_Children.Add(Of WatercraftGarage)("GaragingAddress", Function(x) x.GaragingAddress, Sub(x, y) x.GaragingAddress = y)
                m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                m_Children.Add(Of InsCollection(Of ScheduledItem))("ScheduledItems", Function(x) x.ScheduledItems, Sub(x, y) x.ScheduledItems = y)
                m_Children.Add(Of InsCollection(Of PolicyUnderwriting))("PolicyUnderwritings", Function(x) x.PolicyUnderwritings, Sub(x, y) x.PolicyUnderwritings = y)
                ' The key Trailers matches the DataMember name and the SetFieldValue name, not the
                ' field m_Trailer. The same holds for Motors on the next line.
                m_Children.Add(Of InsCollection(Of Trailer))("Trailers", Function(x) x.Trailers, Sub(x, y) x.Trailers = y)
                m_Children.Add(Of InsCollection(Of Motor))("Motors", Function(x) x.Motors, Sub(x, y) x.Motors = y)
                ' If this getter is called through the Children list on a watercraft that never
                ' had third-party data, a new ThirdPartyData is created at that point and
                ' ResetIsChanged is called on it.
                m_Children.Add(Of ThirdParty.ThirdPartyData)("ThirdPartyData", Function(x) x.ThirdPartyData, Sub(x, y) x.ThirdPartyData = y)
            End If
            ' The cached list holds lambdas that take the watercraft as a parameter, not stored
            ' values, so each use reads the current property values. Replacing a collection
            ' through its setter needs no rebuild of this list.
            Return m_Children
        End Get
    End Property

#End Region

#Region " Constructor "

    ''' <summary>
    ''' Field initializers set every string member to String.Empty here. Deserialization does not
    ''' pass through this constructor, which is why OnDeserializedMethod repeats that step.
    ''' </summary>
    Public Sub New()
        ' In Visual Basic the field initializers of this class run only after MyBase.New returns.
        ' While the base constructor runs, every string field of Watercraft is still Nothing.
        MyBase.New()
    End Sub

#End Region

#Region "Serialization"

    ''' <summary>
    ''' Runs just before this object is written. Blank or whitespace-only strings are set to
    ''' Nothing, and empty dates are set to their "nothing" state. Because the members use
    ''' EmitDefaultValue:=False, those values are then left out of the payload. A whitespace-only
    ''' value such as "  " is written as absent and comes back as String.Empty, so the spaces are
    ''' not kept. The string list here must match OnSerializedMethod and OnDeserializedMethod. A
    ''' string field added to only one of the three lists either gets written as an empty element or
    ''' is left Nothing.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Reset default values
        If String.IsNullOrWhiteSpace(m_LinkNumber) Then : m_LinkNumber = Nothing : End If
        ' Each check uses IsNullOrWhiteSpace, so it is all or nothing: a value such as " A1 " is
        ' not blank and is written with its spaces, while a blank value becomes Nothing and is
        ' left out.
        If String.IsNullOrWhiteSpace(m_PrimaryPolicyNumber) Then : m_PrimaryPolicyNumber = Nothing : End If
        If String.IsNullOrWhiteSpace(m_WatersNavigated) Then : m_WatersNavigated = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ClassCode) Then : m_ClassCode = Nothing : End If
        If String.IsNullOrWhiteSpace(m_DamageRemarks) Then : m_DamageRemarks = Nothing : End If
        If String.IsNullOrWhiteSpace(m_Description) Then : m_Description = Nothing : End If
        If String.IsNullOrWhiteSpace(m_Length) Then : m_Length = Nothing : End If
        If String.IsNullOrWhiteSpace(m_Make) Then : m_Make = Nothing : End If
        If String.IsNullOrWhiteSpace(m_Model) Then : m_Model = Nothing : End If
        ' These assignments go to the fields directly, not through the property setters, so
        ' SetFieldValue is not called while the object is being serialized.
        If String.IsNullOrWhiteSpace(m_Vin) Then : m_Vin = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ClassCodeClass1Length) Then : m_ClassCodeClass1Length = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ClassCodeClass2Length) Then : m_ClassCodeClass2Length = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ClassCodeClass2WatercraftType) Then : m_ClassCodeClass2WatercraftType = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ClassCodeClass1WatercraftType) Then : m_ClassCodeClass1WatercraftType = Nothing : End If
        If String.IsNullOrWhiteSpace(m_OtherMotorDescription) Then : m_OtherMotorDescription = Nothing : End If
        If String.IsNullOrWhiteSpace(m_SerialNumber) Then : m_SerialNumber = Nothing : End If
        If String.IsNullOrWhiteSpace(m_OtherNavigation) Then : m_OtherNavigation = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ConsentToRateEliminatedLiability) Then : m_ConsentToRateEliminatedLiability = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ConsentToRateEliminatedPhysicalDamage) Then : m_ConsentToRateEliminatedPhysicalDamage = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ConsentToRateInvolvedLiability) Then : m_ConsentToRateInvolvedLiability = Nothing : End If
        If String.IsNullOrWhiteSpace(m_ConsentToRateInvolvedPhysicalDamage) Then : m_ConsentToRateInvolvedPhysicalDamage = Nothing : End If
        If String.IsNullOrWhiteSpace(m_PhysicalDamageDescription) Then : m_PhysicalDamageDescription = Nothing : End If
        If String.IsNullOrWhiteSpace(m_LiabilityDescription) Then : m_LiabilityDescription = Nothing : End If
        If String.IsNullOrWhiteSpace(m_AccessoriesDescription) Then : m_AccessoriesDescription = Nothing : End If
        ' This is the last of the 25 String fields. Every String field declared in the class
        ' appears once in this list and once in each of the other two callbacks.
        If String.IsNullOrWhiteSpace(m_PersonalPropertyDescription) Then : m_PersonalPropertyDescription = Nothing : End If
        ' EffectiveDate and PurchasedDate use IsEmpty / SetToNothing here, and IsNothing /
        ' SetToEmpty after serializing and deserializing. These four calls must stay paired for
        ' the dates to round-trip.
        If m_EffectiveDate.IsEmpty Then : m_EffectiveDate.SetToNothing() : End If
        ' Only the two InsDateTime fields need this step. IdValue fields such as UnitNum and the
        ' collection fields are not touched by any of the three callbacks.
        If m_PurchasedDate.IsEmpty Then : m_PurchasedDate.SetToNothing() : End If
    End Sub

    ''' <summary>
    ''' Runs after the object has been written. It undoes OnSerializingMethod so the live object
    ''' again holds String.Empty and empty dates instead of Nothing. Without it, code that reads
    ''' these properties after a save or send would see Nothing.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Default values are tested if null, and set to String.Empty
        ' if they are
        If m_LinkNumber Is Nothing Then : m_LinkNumber = String.Empty : End If
        ' Nothing is the only value tested here, so every string the previous step turned into
        ' Nothing comes back as String.Empty. A live field that held "  " before the write holds
        ' "" after it.
        If m_PrimaryPolicyNumber Is Nothing Then : m_PrimaryPolicyNumber = String.Empty : End If
        If m_WatersNavigated Is Nothing Then : m_WatersNavigated = String.Empty : End If
        If m_ClassCode Is Nothing Then : m_ClassCode = String.Empty : End If
        If m_DamageRemarks Is Nothing Then : m_DamageRemarks = String.Empty : End If
        If m_Description Is Nothing Then : m_Description = String.Empty : End If
        ' A string that was already Nothing before the write, for example after its setter was
        ' given Nothing, also ends up as String.Empty here, because OnSerializingMethod leaves it
        ' Nothing.
        If m_Length Is Nothing Then : m_Length = String.Empty : End If
        If m_Make Is Nothing Then : m_Make = String.Empty : End If
        If m_Model Is Nothing Then : m_Model = String.Empty : End If
        If m_Vin Is Nothing Then : m_Vin = String.Empty : End If
        If m_ClassCodeClass1Length Is Nothing Then : m_ClassCodeClass1Length = String.Empty : End If
        If m_ClassCodeClass2Length Is Nothing Then : m_ClassCodeClass2Length = String.Empty : End If
        If m_ClassCodeClass2WatercraftType Is Nothing Then : m_ClassCodeClass2WatercraftType = String.Empty : End If
        If m_ClassCodeClass1WatercraftType Is Nothing Then : m_ClassCodeClass1WatercraftType = String.Empty : End If
        If m_OtherMotorDescription Is Nothing Then : m_OtherMotorDescription = String.Empty : End If
        If m_SerialNumber Is Nothing Then : m_SerialNumber = String.Empty : End If
        If m_OtherNavigation Is Nothing Then : m_OtherNavigation = String.Empty : End If
        If m_ConsentToRateEliminatedLiability Is Nothing Then : m_ConsentToRateEliminatedLiability = String.Empty : End If
        If m_ConsentToRateEliminatedPhysicalDamage Is Nothing Then : m_ConsentToRateEliminatedPhysicalDamage = String.Empty : End If
        If m_ConsentToRateInvolvedLiability Is Nothing Then : m_ConsentToRateInvolvedLiability = String.Empty : End If
        If m_ConsentToRateInvolvedPhysicalDamage Is Nothing Then : m_ConsentToRateInvolvedPhysicalDamage = String.Empty : End If
        If m_PhysicalDamageDescription Is Nothing Then : m_PhysicalDamageDescription = String.Empty : End If
        If m_LiabilityDescription Is Nothing Then : m_LiabilityDescription = String.Empty : End If
        If m_AccessoriesDescription Is Nothing Then : m_AccessoriesDescription = String.Empty : End If
        If m_PersonalPropertyDescription Is Nothing Then : m_PersonalPropertyDescription = String.Empty : End If
        If m_EffectiveDate.IsNothing Then : m_EffectiveDate.SetToEmpty() : End If
        If m_PurchasedDate.IsNothing Then : m_PurchasedDate.SetToEmpty() : End If
    End Sub

    ''' <summary>
    ''' Runs after a DataContract read. The serializer does not run the constructor or field
    ''' initializers, so any string member left out of the payload stays Nothing. This method
    ''' restores String.Empty for those members. It also handles payloads written when Nothing was
    ''' the default.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Default values are tested if null, and set to String.Empty
        ' if they are, this will happen when deserializing an object
        'serialized with previous versions whose default values were different
        If m_LinkNumber Is Nothing Then : m_LinkNumber = String.Empty : End If
        ' The tests match OnSerializedMethod, so a watercraft written and read back ends with the
        ' same strings the sender holds after its own write. For example, a field that held "  "
        ' is "" on both sides.
        If m_PrimaryPolicyNumber Is Nothing Then : m_PrimaryPolicyNumber = String.Empty : End If
        If m_WatersNavigated Is Nothing Then : m_WatersNavigated = String.Empty : End If
        If m_ClassCode Is Nothing Then : m_ClassCode = String.Empty : End If
        If m_DamageRemarks Is Nothing Then : m_DamageRemarks = String.Empty : End If
        If m_Description Is Nothing Then : m_Description = String.Empty : End If
        If m_Length Is Nothing Then : m_Length = String.Empty : End If
        If m_Make Is Nothing Then : m_Make = String.Empty : End If
        If m_Model Is Nothing Then : m_Model = String.Empty : End If
        If m_Vin Is Nothing Then : m_Vin = String.Empty : End If
        If m_ClassCodeClass1Length Is Nothing Then : m_ClassCodeClass1Length = String.Empty : End If
        If m_ClassCodeClass2Length Is Nothing Then : m_ClassCodeClass2Length = String.Empty : End If
        If m_ClassCodeClass2WatercraftType Is Nothing Then : m_ClassCodeClass2WatercraftType = String.Empty : End If
        If m_ClassCodeClass1WatercraftType Is Nothing Then : m_ClassCodeClass1WatercraftType = String.Empty : End If
        If m_OtherMotorDescription Is Nothing Then : m_OtherMotorDescription = String.Empty : End If
        If m_SerialNumber Is Nothing Then : m_SerialNumber = String.Empty : End If
        If m_OtherNavigation Is Nothing Then : m_OtherNavigation = String.Empty : End If
        If m_ConsentToRateEliminatedLiability Is Nothing Then : m_ConsentToRateEliminatedLiability = String.Empty : End If
        If m_ConsentToRateEliminatedPhysicalDamage Is Nothing Then : m_ConsentToRateEliminatedPhysicalDamage = String.Empty : End If
        If m_ConsentToRateInvolvedLiability Is Nothing Then : m_ConsentToRateInvolvedLiability = String.Empty : End If
        If m_ConsentToRateInvolvedPhysicalDamage Is Nothing Then : m_ConsentToRateInvolvedPhysicalDamage = String.Empty : End If
        If m_PhysicalDamageDescription Is Nothing Then : m_PhysicalDamageDescription = String.Empty : End If
        If m_LiabilityDescription Is Nothing Then : m_LiabilityDescription = String.Empty : End If
        If m_AccessoriesDescription Is Nothing Then : m_AccessoriesDescription = String.Empty : End If
        If m_PersonalPropertyDescription Is Nothing Then : m_PersonalPropertyDescription = String.Empty : End If
        ' IdValue and collection fields absent from the payload stay Nothing after this method.
        ' The lazy getters for UnitNum, PackageUnitNum, CompanyWatercraftNumber, the collections
        ' and ThirdPartyData fill them on first read, while PrincipalDriverNum and GaragingAddress
        ' stay Nothing.
        If m_EffectiveDate.IsNothing Then : m_EffectiveDate.SetToEmpty() : End If
        If m_PurchasedDate.IsNothing Then : m_PurchasedDate.SetToEmpty() : End If
    End Sub

#End Region

End Class
End Namespace
