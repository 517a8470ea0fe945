' Holds one loss history record of a policy as a table-mapped, data-contract business object: each
' protected field carries both a database column name and a serialized member name, and each
' public property reads its field and writes through the base class's SetFieldValue with a
' matching name. The record's own number lives in the private LossHistoryNum property, which the
' IObjWithUnitNum members expose by property name and by column. A lazily created list of
' LossHistoryDetail children is registered with the base class's Children registry. Three
' serialization callbacks keep string fields from being Nothing in memory. Blank strings and empty
' dates are switched to their null form just before writing, so EmitDefaultValue:=False can omit
' them. They are switched back after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    '''-----------------------------------------------------------------------------
    ''' <summary>
    ''' A simple business object
    ''' </summary>
    '''-----------------------------------------------------------------------------
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "LossHistory", "", "policy_id", "policyimage_num", "losshistory_num")> _
    Public Class LossHistory
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum
        Implements IPDetObjWithAddedDeletedImageNum

        ''' <summary>
        ''' Starts every string field of the class at String.Empty rather than Nothing, so each
        ''' string getter returns "" on a new instance; numeric, Boolean, date and IdValue fields
        ''' keep their type defaults until set or first read.
        ''' </summary>
        Sub New()
            m_TypeOfLoss = String.Empty
            m_CatastrophicCode = String.Empty
            m_ClaimNumber = String.Empty
            m_Comments = String.Empty
            m_LossDescription = String.Empty
            m_ExternalCode = String.Empty
            m_ImportedPolicyNumber = String.Empty
            m_ImportedName = String.Empty
            m_ImportedLocationAddress1 = String.Empty
            m_ImportedLocationCity = String.Empty
            m_ImportedLocationStateCode = String.Empty
            m_ImportedLocationZip = String.Empty
            m_ImportedLocationZipExt = String.Empty
            m_ImportedPolicyHolderName = String.Empty
            m_ImportedClaimAssociationIndicator = String.Empty
            m_ImportedVehicleOperatorIndicator = String.Empty
            m_ClueReferenceNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Names the property that holds this record's own number; the string equals the name the
        ''' LossHistoryNum setter passes to SetFieldValue, so renaming one side alone puts the two
        ''' out of step.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "LossHistoryNum"
        End Function

        ''' <summary>
        ''' Returns the column holding that same number, which is also the column in the DataField
        ''' attribute of m_LossHistoryNum and one of the columns named in the class's DataTable
        ''' attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "losshistory_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#Region " Data Properties "

        ''' <summary>
        ''' This is the part of the policy in which the unit is located. 
        ''' For example, it be an Inland Marine Part since most of them can move freely.
        ''' </summary>
        ''' <remarks>
        ''' -1 means that this field does not apply. Don't set the value to 0, unless the # is an alias as an override.
        ''' </remarks>
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                ' Every setter in the class passes its backing field by reference, the new value,
                ' a field name and a final flag; the flag is True everywhere except in the
                ' LossHistoryDetails setter, which passes False.
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the number for the unit of the package part. For example, if your in the Inland Marine Part of the policy, this will be the Vehichlenum for the IM Vehicle.
        ''' </summary>
        ''' <remarks>
        ''' PackageUnitNum = NULL if not unit.  NO EMPTY STRING, NO 0
        ''' </remarks>
        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Created on first read and stored directly, without going through SetFieldValue,
                ' so the getter never returns Nothing; merely reading the property turns a Nothing
                ' field into an empty IdValue, which EmitDefaultValue:=False no longer omits.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue()
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property

        Public Property TypeOfLoss() As String
            Get
                Return m_TypeOfLoss
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_TypeOfLoss, value, "TypeOfLoss", True)
            End Set
        End Property

        ''' <summary>
        ''' Kept apart from TypeOfLoss: neither setter updates the other field, so the text and the
        ''' id can be set independently.
        ''' </summary>
        Public Property TypeOfLossId() As Integer
            Get
                Return m_TypeOfLossId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_TypeOfLossId, value, "TypeOfLossId", True)
            End Set
        End Property

        ''' <summary>
        ''' Maps to the column catastrophe_code, spelled unlike the property, and is stored
        ''' independently of the Catastrophic flag below.
        ''' </summary>
        Public Property CatastrophicCode() As String
            Get
                Return m_CatastrophicCode
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CatastrophicCode, value, "CatastrophicCode", True)
            End Set
        End Property

        Public Property LossHistorySourceId() As Integer
            Get
                Return m_LossHistorySourceId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LossHistorySourceId, value, "LossHistorySourceId", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property Catastrophic() As Boolean
            Get
                Return Me.m_Catastrophic
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_Catastrophic, value, "Catastrophic", True)
            End Set
        End Property

        ''' <summary>
        ''' LossDate, GuaranteedRatePeriodEffectiveDate and FirstAddedDate are the dates the
        ''' serialization callbacks switch between empty and nothing; LossReportDate and the other
        ''' fields are left as they are.
        ''' </summary>
        Public Property LossDate() As InsDateTime
            Get
                Return Me.m_LossDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_LossDate, value, "LossDate", True)
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        Public Property Comments() As String
            Get
                Return m_Comments
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Comments, value, "Comments", True)
            End Set
        End Property

        Public Property LossDescription() As String
            Get
                Return m_LossDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LossDescription, value, "LossDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' This number is used to indicate the loss history display
        ''' </summary>
        ''' <remarks>
        '''    0 = Loss History has been deleted
        ''' 100+= Loss History has been modified
        ''' 200+= Loss History has been added
        ''' </remarks>
        Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                ' Returns the field named LossHistoryDisplayNum; the property takes the shorter
                ' name DisplayNum from the interface it implements.
                Return m_LossHistoryDisplayNum
            End Get
            Set(ByVal Value As Integer)
                ' The name passed here is the field's serialized name, LossHistoryDisplayNum, not
                ' the property name DisplayNum.
                SetFieldValue(m_LossHistoryDisplayNum, value, "LossHistoryDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Private, so callers reach it only through IObjWithUnitNum.UnitNum; it holds
        ''' losshistory_num, the record's own number, and is separate from the public UnitNum
        ''' property, which maps to unit_num.
        ''' </summary>
        Private Property LossHistoryNum() As IdValue Implements IObjWithUnitNum.UnitNum
            Get
                ' Same lazy creation as PackageUnitNum: a first read stores a new empty IdValue
                ' instead of returning Nothing.
                If m_LossHistoryNum Is Nothing Then m_LossHistoryNum = New IdValue()
                Return m_LossHistoryNum
            End Get
            Set(ByVal Value As IdValue)
                Me.SetFieldValue(m_LossHistoryNum, value, "LossHistoryNum", True)
            End Set
        End Property

        Public Property LossHistorySurchargeId() As Integer
            Get
                Return m_LossHistorySurchargeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_LossHistorySurchargeId, value, "LossHistorySurchargeId", True)
            End Set
        End Property

        Public Property ExternalId() As Integer
            Get
                Return m_ExternalId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_ExternalId, value, "ExternalId", True)
            End Set
        End Property

        Public Property ExternalCode() As String
            Get
                Return m_ExternalCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ExternalCode, value, "ExternalCode", True)
            End Set
        End Property

        Public Property ManualOverride() As Boolean
            Get
                Return m_ManualOverride
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Me.m_ManualOverride, value, "ManualOverride", True)
            End Set
        End Property

        Public Property ReserveAmount() As Decimal
            Get
                Return m_ReserveAmount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ReserveAmount, value, "ReserveAmount", True)
            End Set
        End Property

        Public Property UninsuredUnderinsured() As Boolean
            Get
                Return m_UninsuredUnderinsured
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_UninsuredUnderinsured, value, "UninsuredUnderinsured", True)
            End Set
        End Property

        Public Property WeatherRelated() As Boolean
            Get
                Return Me.m_WeatherRelated
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_WeatherRelated, value, "WeatherRelated", True)
            End Set
        End Property

        Public Property IsForgiven() As Boolean
            Get
                Return Me.m_IsForgiven
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_IsForgiven, value, "IsForgiven", True)
            End Set
        End Property

        ''' <summary>
        ''' Public unit number mapped to unit_num; it does not implement IObjWithUnitNum.UnitNum,
        ''' which LossHistoryNum does, so code working through that interface never sees this value.
        ''' </summary>
        Public Property UnitNum() As IdValue
            Get
                ' Lazily created like the other IdValue getters, so reading it never yields
                ' Nothing.
                If m_UnitNum Is Nothing Then m_UnitNum = New IdValue()
                Return m_UnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property LossHistoryFaultId() As Integer
            Get
                Return m_LossHistoryFaultId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_LossHistoryFaultId, value, "LossHistoryFaultId", True)
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property LossHistoryLocationTypeId() As Integer
            Get
                Return m_LossHistoryLocationTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_LossHistoryLocationTypeId, value, "LossHistoryLocationTypeId", True)
            End Set
        End Property

        Public Property GuaranteedRatePeriodEffectiveDate() As InsDateTime
            Get
                Return Me.m_GuaranteedRatePeriodEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_GuaranteedRatePeriodEffectiveDate, value, "GuaranteedRatePeriodEffectiveDate", True)
            End Set
        End Property

        Public Property FirstAddedDate() As InsDateTime
            Get
                Return m_FirstAddedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_FirstAddedDate, value, "FirstAddedDate", True)
            End Set
        End Property

        Public Property LossHistoryDetails() As InsCollection(Of LossHistoryDetail)
            Get
                ' Creates an empty collection on first read, so callers can add details without a
                ' null check; the Children registry's getter reads through here too and therefore
                ' also creates it.
                If m_LossHistoryDetails Is Nothing Then
                    m_LossHistoryDetails = New InsCollection(Of LossHistoryDetail)
                End If
                Return m_LossHistoryDetails
            End Get
            Set(value As InsCollection(Of LossHistoryDetail))
                ' Passes the key LossHistoryDetail, the same string the Children registration
                ' uses, and False as the last argument, unlike the scalar setters.
                SetFieldValue(m_LossHistoryDetails, value, "LossHistoryDetail", False)
            End Set
        End Property

        ''' <summary>
        ''' 0 = No VIPR
        ''' 1 = Has VIPR
        ''' 2 = Identified as a possible VIPR for a minor at fault
        ''' 3 = Identified as a possible VIPR for a major at fault
        ''' </summary>
        Public Property LossHistoryStatusTypeId() As Byte
            Get
                ' A Byte holding the status codes listed above; a stored 0 is also the type
                ' default and is left out of serialized output.
                Return Me.m_LossHistoryStatusTypeId
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_LossHistoryStatusTypeId, value, "LossHistoryStatusTypeId", True)
            End Set
        End Property

        Public Property IsPossibleRelatedClaim() As Boolean
            Get
                Return m_IsPossibleRelatedClaim
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_IsPossibleRelatedClaim, value, "IsPossibleRelatedClaim", True)
            End Set
        End Property

        Public Property ImportedPolicyNumber As String
            Get
                Return m_ImportedPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ImportedPolicyNumber, value, "ImportedPolicyNumber", True)
            End Set
        End Property

        Public Property ImportedName As String
            Get
                Return m_ImportedName
            End Get
            Set(value As String)
                SetFieldValue(m_ImportedName, value, "ImportedName", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike ImportedPolicyNumber and ImportedName, the five ImportedLocation strings are not
        ''' set to Nothing before writing, so an empty location value is still written as an empty
        ''' member rather than omitted.
        ''' </summary>
        Public Property ImportedLocationAddress1 As String
            Get
                Return m_ImportedLocationAddress1
            End Get
            Set(value As String)
                SetFieldValue(m_ImportedLocationAddress1, value, "ImportedLocationAddress1", True)
            End Set
        End Property

        Public Property ImportedLocationCity As String
            Get
                Return m_ImportedLocationCity
            End Get
            Set(value As String)
                SetFieldValue(m_ImportedLocationCity, value, "ImportedLocationCity", True)
            End Set
        End Property

        Public Property ImportedLocationStateCode As String
            Get
                Return m_ImportedLocationStateCode
            End Get
            Set(value As String)
                SetFieldValue(m_ImportedLocationStateCode, value, "ImportedLocationStateCode", True)
            End Set
        End Property

        Public Property ImportedLocationZip As String
            Get
                Return m_ImportedLocationZip
            End Get
            Set(value As String)
                SetFieldValue(m_ImportedLocationZip, value, "ImportedLocationZip", True)
            End Set
        End Property

        Public Property ImportedLocationZipExt As String
            Get
                Return m_ImportedLocationZipExt
            End Get
            Set(value As String)
                SetFieldValue(m_ImportedLocationZipExt, value, "ImportedLocationZipExt", True)
            End Set
        End Property

        ''' <summary> Number is used to indicate what image associated with this detail was added. </summary>
        Public Property AddedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                ' AddedImageNum and DeletedImageNum map to added_policyimage_num and
                ' deleted_policyimage_num; a 0 in either is dropped from serialized output like
                ' any other default.
                Return Me.m_AddedImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        ''' <summary> Number is used to indicate what image associated with this detail was deleted. </summary>
        Public Property DeletedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return Me.m_DeletedImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary> Number indicating locationimage number for location risks </summary>
        Public Property RiskNameAddressSourceId As Integer
            Get
                Return Me.m_RiskNameAddressSourceId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_RiskNameAddressSourceId, value, "RiskNameAddressSourceId", True)
            End Set
        End Property

        ''' <summary> Number used to store RiskNum from imported risks </summary>
        Public Property RiskNum As Integer
            Get
                Return Me.m_RiskNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_RiskNum, value, "RiskNum", True)
            End Set
        End Property

        ''' <summary> See EPolicy class </summary>
        Public Property Points As Short
            Get
                Return Me.m_Points
            End Get
            Set(value As Short)
                Me.SetFieldValue(Me.m_Points, value, "Points", True)
            End Set
        End Property

        ''' <summary> The PH name from EPolicy import. EPolicy uses this to try to figure out who owns the vehicle in the lost history. </summary>
        Public Property ImportedPolicyHolderName As String
            Get
                Return Me.m_ImportedPolicyHolderName
            End Get
            Set(value As String)
                Me.SetFieldValue(Me.m_ImportedPolicyHolderName, value, "ImportedPolicyHolderName", True)
            End Set
        End Property

        ''' <summary> Tell EPolicy object that a claim from the import requires associated. </summary>
        Public Property ImportedClaimAssociationIndicator As String
            Get
                Return Me.m_ImportedClaimAssociationIndicator
            End Get
            Set(value As String)
                Me.SetFieldValue(Me.m_ImportedClaimAssociationIndicator, value, "ImportedClaimAssociationIndicator", True)
            End Set
        End Property

        ''' <summary> Tell EPolicy object that a claim contains a vehicle operator from the import requires associated. </summary>
        Public Property ImportedVehicleOperatorIndicator As String
            Get
                Return Me.m_ImportedVehicleOperatorIndicator
            End Get
            Set(value As String)
                Me.SetFieldValue(Me.m_ImportedVehicleOperatorIndicator, value, "ImportedVehicleOperatorIndicator", True)
            End Set
        End Property

        ''' <summary> Indicates that Lossdate, First or Last Name matched to the A-Plus </summary>
        Public Property APlusMatchTypeId As Integer
            Get
                Return Me.m_APlusMatchTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_APlusMatchTypeId, value, "APlusMatchTypeId", True)
            End Set
        End Property


        ''' <summary> Date that loss was reported </summary>
        Public Property LossReportDate As InsDateTime
            Get
                Return Me.m_LossReportDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Me.m_LossReportDate, value, "LossReportDate", True)
            End Set
        End Property

        ''' <summary> CLUE Loss Reference Number </summary>
        Public Property ClueReferenceNumber As String
            Get
                Return Me.m_ClueReferenceNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Me.m_ClueReferenceNumber, value, "ClueReferenceNumber", True)
            End Set
        End Property


        ''' <summary>
        ''' DMV Surcharge Points (formerly known as "custom points")
        ''' Up to  999 points
        ''' </summary>
        Public Property DMVPoints() As Byte
            Get
                ' Held apart from Points: DMVPoints maps to dmv_points as a Byte, while Points
                ' maps to points as a Short, and no setter copies one into the other.
                Return Me.m_DMVPoints
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_DMVPoints, value, "DMVPoints", True)
            End Set
        End Property

        ''' <summary>Support for Locking/UnLocking.</summary>
        Public Property AddedUsersId() As Integer
            Get
                Return Me.m_AddedUsersId
            End Get
            Set(ByVal Value As Integer)
                ' Unlike every other setter in the class, this one calls SetFieldValue2 rather
                ' than SetFieldValue.
                SetFieldValue2(m_AddedUsersId, value, "AddedUsersId", True)
            End Set
        End Property

        Public Property LossHistoryViolationClassId() As Integer
            Get
                Return Me.m_LossHistoryViolationClassId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LossHistoryViolationClassId, value, "LossHistoryViolationClassId", True)
            End Set
        End Property

        Public Property LossHistoryViolationCodeId() As Integer
            Get
                Return Me.m_LossHistoryViolationCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LossHistoryViolationCodeId, value, "LossHistoryViolationCodeId", True)
            End Set
        End Property

#End Region

#Region "Private variables"
        ''' <summary>
        ''' DataField gives each field's table column and DataMember its serialized name. With
        ''' EmitDefaultValue:=False a field holding its type default (0, False or Nothing) is not
        ''' written and reads back as that default, so an Amount of 0 and an absent Amount arrive
        ''' alike.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
        <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
        ''' <summary>
        ''' String fields are kept non-Nothing in memory; only the OnSerializingMethod callback
        ''' makes them Nothing, and only for the span of a write.
        ''' </summary>
        <DataField("typeofloss"), DataMember(Name:="TypeOfLoss", EmitDefaultValue:=False)> Protected m_TypeOfLoss As String
        <DataField("typeofloss_id"), DataMember(Name:="TypeOfLossId", EmitDefaultValue:=False)> Protected m_TypeOfLossId As Integer
        <DataField("catastrophe_code"), DataMember(Name:="CatastrophicCode", EmitDefaultValue:=False)> Protected m_CatastrophicCode As String
        <DataField("losshistorysource_id"), DataMember(Name:="LossHistorySourceId", EmitDefaultValue:=False)> Protected m_LossHistorySourceId As Integer
        <DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
        <DataField("catastrophic"), DataMember(Name:="Catastrophic", EmitDefaultValue:=False)> Protected m_Catastrophic As Boolean
        <DataField("lossdate"), DataMember(Name:="LossDate", EmitDefaultValue:=False)> Protected m_LossDate As InsDateTime
        <DataField("claim_number"), DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Protected m_ClaimNumber As String
        <DataField("comments"), DataMember(Name:="Comments", EmitDefaultValue:=False)> Protected m_Comments As String
        <DataField("lossdescription"), DataMember(Name:="LossDescription", EmitDefaultValue:=False)> Protected m_LossDescription As String
        ''' <summary>
        ''' Serialized as LossHistoryDisplayNum although the public property is DisplayNum, so a
        ''' data-contract consumer sees the longer name.
        ''' </summary>
        <DataField("losshistory_display_num"), DataMember(Name:="LossHistoryDisplayNum", EmitDefaultValue:=False)> Protected m_LossHistoryDisplayNum As Integer
        ''' <summary>
        ''' The record's own number; its column is the one ParentUnitNumFieldName returns and one of
        ''' the columns listed in the DataTable attribute.
        ''' </summary>
        <DataField("losshistory_num"), DataMember(Name:="LossHistoryNum", EmitDefaultValue:=False)> Protected m_LossHistoryNum As IdValue
        <DataField("losshistorysurcharge_id"), DataMember(Name:="LossHistorySurchargeId", EmitDefaultValue:=False)> Protected m_LossHistorySurchargeId As Integer
        <DataField("external_id"), DataMember(Name:="ExternalId", EmitDefaultValue:=False)> Protected m_ExternalId As Integer
        <DataField("external_code"), DataMember(Name:="ExternalCode", EmitDefaultValue:=False)> Protected m_ExternalCode As String
        <DataField("manual_override"), DataMember(Name:="ManualOverride", EmitDefaultValue:=False)> Protected m_ManualOverride As Boolean
        ''' <summary>
        ''' Column reserve_amt, shortened from the property name ReserveAmount.
        ''' </summary>
        <DataField("reserve_amt"), DataMember(Name:="ReserveAmount", EmitDefaultValue:=False)> Protected m_ReserveAmount As Decimal
        <DataField("uninsured_underinsured"), DataMember(Name:="UninsuredUnderinsured", EmitDefaultValue:=False)> Protected m_UninsuredUnderinsured As Boolean
        <DataField("weather_related"), DataMember(Name:="WeatherRelated", EmitDefaultValue:=False)> Protected m_WeatherRelated As Boolean
        <DataField("is_forgiven"), DataMember(Name:="IsForgiven", EmitDefaultValue:=False)> Protected m_IsForgiven As Boolean
        <DataField("unit_num"), DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Protected m_UnitNum As IdValue
        <DataField("losshistoryfault_id"), DataMember(Name:="LossHistoryFaultId", EmitDefaultValue:=False)> Protected m_LossHistoryFaultId As Integer
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("losshistorylocationtype_id"), DataMember(Name:="LossHistoryLocationTypeId", EmitDefaultValue:=False)> Protected m_LossHistoryLocationTypeId As Integer
        <DataField("guaranteed_rate_period_eff_date"), DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)> Protected m_GuaranteedRatePeriodEffectiveDate As InsDateTime
        <DataField("first_added_date"), DataMember(Name:="FirstAddedDate", EmitDefaultValue:=False)> Protected m_FirstAddedDate As InsDateTime
        <DataField("losshistorystatustype_id"), DataMember(Name:="LossHistoryStatusTypeId", EmitDefaultValue:=False)> Protected m_LossHistoryStatusTypeId As Byte
        <DataField("is_possible_related_claim"), DataMember(Name:="IsPossibleRelatedClaim", EmitDefaultValue:=False)> Protected m_IsPossibleRelatedClaim As Boolean
        <DataField("imported_policy_number"), DataMember(Name:="ImportedPolicyNumber", EmitDefaultValue:=False)> Protected m_ImportedPolicyNumber As String
        <DataField("imported_name"), DataMember(Name:="ImportedName", EmitDefaultValue:=False)> Protected m_ImportedName As String
        <DataField("imported_location_address1"), DataMember(Name:="ImportedLocationAddress1", EmitDefaultValue:=False)> Protected m_ImportedLocationAddress1 As String
        <DataField("imported_location_city"), DataMember(Name:="ImportedLocationCity", EmitDefaultValue:=False)> Protected m_ImportedLocationCity As String
        <DataField("imported_location_state_code"), DataMember(Name:="ImportedLocationStateCode", EmitDefaultValue:=False)> Protected m_ImportedLocationStateCode As String
        <DataField("imported_location_zip"), DataMember(Name:="ImportedLocationZip", EmitDefaultValue:=False)> Protected m_ImportedLocationZip As String
        <DataField("imported_location_zipext"), DataMember(Name:="ImportedLocationZipExt", EmitDefaultValue:=False)> Protected m_ImportedLocationZipExt As String
        <DataField("added_policyimage_num"), DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> Protected m_AddedImageNum As Integer
        <DataField("deleted_policyimage_num"), DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> Protected m_DeletedImageNum As Integer
        <DataField("risk_nameaddresssource_id"), DataMember(Name:="RiskNameAddressSourceId", EmitDefaultValue:=False)> Protected m_RiskNameAddressSourceId As Integer
        <DataField("risk_num"), DataMember(Name:="RiskNum", EmitDefaultValue:=False)> Protected m_RiskNum As Integer
        <DataField("points"), DataMember(Name:="Points", EmitDefaultValue:=False)> Protected m_Points As Short
        <DataField("imported_ph_name"), DataMember(Name:="ImportedPolicyHolderName", EmitDefaultValue:=False)> Protected m_ImportedPolicyHolderName As String
        <DataField("imported_claim_association_indicator"), DataMember(Name:="ImportedClaimAssociationIndicator", EmitDefaultValue:=False)> Protected m_ImportedClaimAssociationIndicator As String
        <DataField("imported_vehicle_operator_indicator"), DataMember(Name:="ImportedVehicleOperatorIndicator", EmitDefaultValue:=False)> Protected m_ImportedVehicleOperatorIndicator As String
        <DataField("aplusmatchtype_id"), DataMember(Name:="APlusMatchTypeId", EmitDefaultValue:=False)> Protected m_APlusMatchTypeId As Integer
        <DataField("loss_report_date"), DataMember(Name:="LossReportDate", EmitDefaultValue:=False)> Protected m_LossReportDate As InsDateTime
        <DataField("clue_reference_number"), DataMember(Name:="ClueReferenceNumber", EmitDefaultValue:=False)> Protected m_ClueReferenceNumber As String
        <DataField("dmv_points"), DataMember(Name:="DMVPoints", EmitDefaultValue:=False)> Protected m_DMVPoints As Byte
        <DataField("added_users_id"), DataMember(Name:="AddedUsersId", EmitDefaultValue:=False)> Protected m_AddedUsersId As Integer
        ''' <summary>
        ''' The columns end in classtype_id and codetype_id, while the property and member names end
        ''' in ClassId and CodeId.
        ''' </summary>
        <DataField("losshistoryviolationclasstype_id"), DataMember(Name:="LossHistoryViolationClassId", EmitDefaultValue:=False)> Protected m_LossHistoryViolationClassId As Integer
        <DataField("losshistoryviolationcodetype_id"), DataMember(Name:="LossHistoryViolationCodeId", EmitDefaultValue:=False)> Protected m_LossHistoryViolationCodeId As Integer
#End Region

#Region " Children "

        ''' <summary>
        ''' NonSerialized and without a DataMember, so the registry is never carried across
        ''' serialization; after deserialization the Children getter rebuilds it on first access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of LossHistory)
        ''' <summary>
        ''' Builds the child registry lazily from the base class's registry and adds one entry for
        ''' the detail list, whose getter and setter lambdas go through the LossHistoryDetails
        ''' property.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of LossHistory)(MyBase.Children)
                    With m_Children
                        ' The key LossHistoryDetail is the same string the LossHistoryDetails
                        ' setter passes to SetFieldValue.
                        .Add(Of InsCollection(Of LossHistoryDetail))("LossHistoryDetail", Function(x) x.LossHistoryDetails, Sub(x, y) x.LossHistoryDetails = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Collections "

        ''' <summary>
        ''' Backing list for LossHistoryDetails; with no mapping attributes it is neither a column
        ''' nor a data member, and it stays Nothing until the property getter runs.
        ''' </summary>
        Private m_LossHistoryDetails As InsCollection(Of LossHistoryDetail)

#End Region

        ''' <exclude />
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Turns blank strings, whitespace-only ones included, into Nothing so
            ' EmitDefaultValue:=False drops them from the output. For example, Comments = "   " is
            ' not written at all, and OnSerializedMethod then sets it to "", so the spaces are
            ' lost on the live object as well.
            If String.IsNullOrWhiteSpace(m_TypeOfLoss) Then m_TypeOfLoss = Nothing
            If String.IsNullOrWhiteSpace(m_CatastrophicCode) Then m_CatastrophicCode = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = Nothing
            If String.IsNullOrWhiteSpace(m_LossDescription) Then m_LossDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalCode) Then m_ExternalCode = Nothing
            If String.IsNullOrWhiteSpace(m_ImportedPolicyNumber) Then m_ImportedPolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ImportedName) Then m_ImportedName = Nothing
            If String.IsNullOrWhiteSpace(m_ImportedPolicyHolderName) Then m_ImportedPolicyHolderName = Nothing
            If String.IsNullOrWhiteSpace(m_ImportedClaimAssociationIndicator) Then m_ImportedClaimAssociationIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_ImportedVehicleOperatorIndicator) Then m_ImportedVehicleOperatorIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_ClueReferenceNumber) Then m_ClueReferenceNumber = Nothing

            ' Empty dates are moved to their nothing state so they can be omitted the same way the
            ' blank strings are.
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()
            If m_GuaranteedRatePeriodEffectiveDate.IsEmpty Then m_GuaranteedRatePeriodEffectiveDate.SetToNothing()
            If m_FirstAddedDate.IsEmpty Then m_FirstAddedDate.SetToNothing()
        End Sub

        ''' <exclude />
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and restores the in-memory form: each of the twelve strings
            ' nulled before the write becomes "" again. Without this step, getters on an object
            ' that has just been serialized would return Nothing.
            If m_TypeOfLoss Is Nothing Then m_TypeOfLoss = String.Empty
            If m_CatastrophicCode Is Nothing Then m_CatastrophicCode = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Comments Is Nothing Then m_Comments = String.Empty
            If m_LossDescription Is Nothing Then m_LossDescription = String.Empty
            If m_ExternalCode Is Nothing Then m_ExternalCode = String.Empty
            If m_ImportedPolicyNumber Is Nothing Then m_ImportedPolicyNumber = String.Empty
            If m_ImportedName Is Nothing Then m_ImportedName = String.Empty
            If m_ImportedPolicyHolderName Is Nothing Then m_ImportedPolicyHolderName = String.Empty
            If m_ImportedClaimAssociationIndicator Is Nothing Then m_ImportedClaimAssociationIndicator = String.Empty
            If m_ImportedVehicleOperatorIndicator Is Nothing Then m_ImportedVehicleOperatorIndicator = String.Empty
            If m_ClueReferenceNumber Is Nothing Then m_ClueReferenceNumber = String.Empty

            ' Reverses the date step of OnSerializingMethod for the same three fields, putting
            ' dates left in the nothing state back to empty.
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
            If m_GuaranteedRatePeriodEffectiveDate.IsNothing Then m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            If m_FirstAddedDate.IsNothing Then m_FirstAddedDate.SetToEmpty()
        End Sub

        ''' <exclude />
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The data-contract serializer does not run the constructor, and omitted members
            ' arrive as Nothing, so this step restores the constructor's rule that no string field
            ' is Nothing. It covers all seventeen strings, including the five ImportedLocation
            ' strings that the other two callbacks leave alone.
            If m_TypeOfLoss Is Nothing Then m_TypeOfLoss = String.Empty
            If m_CatastrophicCode Is Nothing Then m_CatastrophicCode = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Comments Is Nothing Then m_Comments = String.Empty
            If m_LossDescription Is Nothing Then m_LossDescription = String.Empty
            If m_ExternalCode Is Nothing Then m_ExternalCode = String.Empty
            If m_ImportedPolicyNumber Is Nothing Then m_ImportedPolicyNumber = String.Empty
            If m_ImportedName Is Nothing Then m_ImportedName = String.Empty
            If m_ImportedPolicyHolderName Is Nothing Then m_ImportedPolicyHolderName = String.Empty
            If m_ImportedClaimAssociationIndicator Is Nothing Then m_ImportedClaimAssociationIndicator = String.Empty
            If m_ImportedVehicleOperatorIndicator Is Nothing Then m_ImportedVehicleOperatorIndicator = String.Empty
            If m_ClueReferenceNumber Is Nothing Then m_ClueReferenceNumber = String.Empty
            If m_ImportedLocationAddress1 Is Nothing Then m_ImportedLocationAddress1 = String.Empty
            If m_ImportedLocationCity Is Nothing Then m_ImportedLocationCity = String.Empty
            If m_ImportedLocationStateCode Is Nothing Then m_ImportedLocationStateCode = String.Empty
            If m_ImportedLocationZip Is Nothing Then m_ImportedLocationZip = String.Empty
            If m_ImportedLocationZipExt Is Nothing Then m_ImportedLocationZipExt = String.Empty

            ' Dates that arrive in the nothing state are switched to empty, matching what the
            ' constructor-free object would otherwise lack and what OnSerializedMethod leaves in
            ' memory.
            If Me.m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
            If Me.m_GuaranteedRatePeriodEffectiveDate.IsNothing Then m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
            If Me.m_FirstAddedDate.IsNothing Then m_FirstAddedDate.SetToEmpty()
        End Sub

    End Class
End Namespace
