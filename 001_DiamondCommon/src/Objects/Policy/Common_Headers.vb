Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Every DataMember here uses EmitDefaultValue:=False. Zero numbers, Guid.Empty and Nothing are
    ''' therefore left out of the payload, and a receiver cannot tell them apart from members that
    ''' were never set.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "IncidentalCoverages")>
    <DataTable("Connection_Company", "IncidentalCoverages", "",
    "policy_id", "policyimage_num", "location_num", "incidentalcoverages_num")>
    Public Class IncidentalCoverage
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Returns "IncidentalCoveragesNum", which is the DataMember name and the name UnitNum's
        ''' setter passes to SetFieldValue, not the CLR property name UnitNum.
        ''' ParentUnitNumFieldName likewise matches the DataField of m_IncidentalCoveragesNum.
        ''' Renaming either string without the other breaks the match.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "IncidentalCoveragesNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "incidentalcoverages_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException()
        End Sub

        <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Int32
        ''' <summary>
        ''' The PackagePartNum property (packagepart_num field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property PackagePartNum() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        <DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
        ''' <summary>
        ''' The PackageUnitNum property (package_unit_num field)
        ''' Key Field = True, Data Type = String, Field Size = 17, Req'd for Insert = True, Default Value = descr + ';' + Continuity.getDescr(continuity_id, packagepart_num)
        ''' </summary>

        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Lazily creates an empty IdValue so the getter never returns Nothing. The new
                ' instance is written to the field directly, so reading the property never goes
                ' through SetFieldValue. UnitNum and LocationNum follow the same pattern.
                If Me.m_PackageUnitNum Is Nothing Then Me.m_PackageUnitNum = New IdValue()
                Return Me.m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        ''' <summary>
        ''' The Description property (dscr field)
        ''' Key Field = False, Data Type = String, Field Size = 30, Req'd for Insert = False, Default Value = 
        ''' </summary>

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                ' There is no equality guard here, so every assignment reaches SetFieldValue,
                ' including one that repeats the current text.
                Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property

        <DataField("additional_limit")> <DataMember(Name:="AdditionalLimit", EmitDefaultValue:=False)> Protected m_AdditionalLimit As Decimal
        ''' <summary>
        ''' The AdditionalLimit property (additional_limit field)
        ''' Key Field = False, Data Type = Decimal, Field Size = 9, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property AdditionalLimit() As Decimal
            Get
                Return Me.m_AdditionalLimit
            End Get
            Set(ByVal value As Decimal)
                ' SetFieldValue is only called when the value differs, so assigning 100 to a limit
                ' that already holds 100 does nothing. The same guard sits on the other limit, id
                ' and premium setters. PackagePartNum, DisplayNum, the IdValue properties and
                ' PackageSyncIdentifier always call SetFieldValue, even for an unchanged value.
                If value <> Me.m_AdditionalLimit Then
                    Me.SetFieldValue(Of Decimal)(Me.m_AdditionalLimit, value, "AdditionalLimit", True)
                End If
            End Set
        End Property

        <DataField("calc")> <DataMember(Name:="Calculation", EmitDefaultValue:=False)> Protected m_Calculation As String = String.Empty
        ''' <summary>
        ''' The Calculation property (calc field)
        ''' Key Field = False, Data Type = String, Field Size = 30, Req'd for Insert = False, Default Value = 
        ''' </summary>

        Public Property Calculation() As String
            Get
                Return Me.m_Calculation
            End Get
            Set(ByVal value As String)
                ' Unlike the other guarded setters, this one always calls SetFieldValue while the
                ' current value is empty, even when the new value is empty too. VB string
                ' comparison treats Nothing and "" as equal. With a current value of "Flat",
                ' assigning "Flat" is skipped, while assigning "" or Nothing is passed on because
                ' they differ from "Flat".
                If String.IsNullOrEmpty(Me.m_Calculation) OrElse value <> Me.m_Calculation Then
                    Me.SetFieldValue(Of String)(Me.m_Calculation, value, "Calculation", True)
                End If
            End Set
        End Property

        <DataField("incidentalcoveragelimittype_id")> <DataMember(Name:="IncidentalCoverageLimitTypeId", EmitDefaultValue:=False)> Protected m_IncidentalCoverageLimitTypeId As Int32
        ''' <summary>
        ''' The IncidentalCoverageLimitTypeId property (incidentalcoveragelimittype_id field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property IncidentalCoverageLimitTypeId() As Int32
            Get
                Return Me.m_IncidentalCoverageLimitTypeId
            End Get
            Set(ByVal value As Int32)
                If value <> Me.m_IncidentalCoverageLimitTypeId Then
                    Me.SetFieldValue(Of Integer)(Me.m_IncidentalCoverageLimitTypeId, value, "IncidentalCoverageLimitTypeId", True)
                End If
            End Set
        End Property

        <DataField("incidentalcoverages_display_num")> <DataMember(Name:="IncidentalCoveragesDisplayNum", EmitDefaultValue:=False)> Protected m_IncidentalCoveragesDisplayNum As Int32
        ''' <summary>
        ''' The DisplayNum property (incidentalcoverages_display_num field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property DisplayNum() As Int32 Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return Me.m_IncidentalCoveragesDisplayNum
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_IncidentalCoveragesDisplayNum, value, "IncidentalCoveragesDisplayNum", True)
            End Set
        End Property

        <DataField("incidentalcoverageslimits_id")> <DataMember(Name:="IncidentalCoveragesLimitId", EmitDefaultValue:=False)> Protected m_IncidentalCoveragesLimitId As Int32
        ''' <summary>
        ''' The IncidentalCoveragesLimitId property (incidentalcoverageslimits_id field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property IncidentalCoveragesLimitId() As Int32
            Get
                Return Me.m_IncidentalCoveragesLimitId
            End Get
            Set(ByVal value As Int32)
                If value <> Me.m_IncidentalCoveragesLimitId Then
                    Me.SetFieldValue(Of Integer)(Me.m_IncidentalCoveragesLimitId, value, "IncidentalCoveragesLimitId", True)
                End If
            End Set
        End Property

        <DataField("included_limit")> <DataMember(Name:="IncludedLimit", EmitDefaultValue:=False)> Protected m_IncludedLimit As Double
        ''' <summary>
        ''' The IncludedLimit property (included_limit field)
        ''' Key Field = False, Data Type = Double, Field Size = 8, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property IncludedLimit() As Double
            Get
                Return Me.m_IncludedLimit
            End Get
            Set(ByVal value As Double)
                ' IncludedLimit is a Double, so the guard compares exactly. NaN never equals
                ' itself, so assigning NaN always reaches SetFieldValue, even when NaN is already
                ' stored.
                If value <> Me.m_IncludedLimit Then
                    Me.SetFieldValue(Of Double)(Me.m_IncludedLimit, value, "IncludedLimit", True)
                End If
            End Set
        End Property

        <DataField("otheradditionallimit")> <DataMember(Name:="OtherAdditionalLimit", EmitDefaultValue:=False)> Protected m_OtherAdditionalLimit As Decimal
        ''' <summary>
        ''' The OtherAdditionalLimit property (otheradditionallimit field)
        ''' Key Field = False, Data Type = Decimal, Field Size = 9, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property OtherAdditionalLimit() As Decimal
            Get
                Return Me.m_OtherAdditionalLimit
            End Get
            Set(ByVal value As Decimal)
                If value <> Me.m_OtherAdditionalLimit Then
                    Me.SetFieldValue(Of Decimal)(Me.m_OtherAdditionalLimit, value, "OtherAdditionalLimit", True)
                End If
            End Set
        End Property

        <DataField("premium")> <DataMember(Name:="Premium", EmitDefaultValue:=False)> Protected m_Premium As Decimal
        ''' <summary>
        ''' The Premium property (premium field)
        ''' Key Field = False, Data Type = Decimal, Field Size = 9, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property Premium() As Decimal
            Get
                Return Me.m_Premium
            End Get
            Set(ByVal value As Decimal)
                If value <> Me.m_Premium Then
                    Me.SetFieldValue(Of Decimal)(Me.m_Premium, value, "Premium", True)
                End If
            End Set
        End Property

        <DataField("total_limit")> <DataMember(Name:="TotalLimit", EmitDefaultValue:=False)> Protected m_TotalLimit As Decimal
        ''' <summary>
        ''' The TotalLimit property (total_limit field)
        ''' Key Field = False, Data Type = Decimal, Field Size = 9, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property TotalLimit() As Decimal
            Get
                Return Me.m_TotalLimit
            End Get
            Set(ByVal value As Decimal)
                If value <> Me.m_TotalLimit Then
                    Me.SetFieldValue(Of Decimal)(Me.m_TotalLimit, value, "TotalLimit", True)
                End If
            End Set
        End Property


        <DataField("incidentalcoverages_num")> <DataMember(Name:="IncidentalCoveragesNum", EmitDefaultValue:=False)> Protected m_IncidentalCoveragesNum As IdValue
        ''' <summary>
        ''' The UnitNum property (incidentalcoverages_num field)
        ''' Key Field = True, Data Type = String, Field Size = 25, Req'd for Insert = True, Default Value = incidentalcoverageCd + ';' + crime.getDescr(crime_id) + ';' + IIF(IsNull(IncidentalCoverages_Limits.description)=True, ';NULL');IncidentalCoverages_Limits.description)
        ''' </summary>

        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If Me.m_IncidentalCoveragesNum Is Nothing Then Me.m_IncidentalCoveragesNum = New IdValue()
                Return Me.m_IncidentalCoveragesNum
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_IncidentalCoveragesNum, value, "IncidentalCoveragesNum", True)
            End Set
        End Property

        <DataField("incidentalcoveragetype_id")> <DataMember(Name:="IncidentalCoverageTypeId", EmitDefaultValue:=False)> Protected m_IncidentalCoverageTypeId As Int32
        ''' <summary>
        ''' The IncidentalCoverageTypeId property (incidentalcoveragetype_id field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property IncidentalCoverageTypeId() As Int32
            Get
                Return Me.m_IncidentalCoverageTypeId
            End Get
            Set(ByVal value As Int32)
                If value <> Me.m_IncidentalCoverageTypeId Then
                    Me.SetFieldValue(Of Integer)(Me.m_IncidentalCoverageTypeId, value, "IncidentalCoverageTypeId", True)
                End If
            End Set
        End Property


        <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As IdValue

        ''' <summary>
        ''' The LocationNum property (location_num field)
        ''' Key Field = False, Data Type = IdValue, Field Size = 5, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property LocationNum() As IdValue
            Get
                If Me.m_LocationNum Is Nothing Then Me.m_LocationNum = New IdValue()
                Return Me.m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_LocationNum, value, "LocationNum", True)
            End Set
        End Property


        <DataField("Package_Sync_Identifier")> <DataMember(Name:="PackageSyncIdentifier", EmitDefaultValue:=False)> Protected m_PackageSyncIdentifier As System.Guid
        ''' <summary>
        ''' The PackageSyncIdentifier property (Package_Sync_Identifier field)
        ''' Key Field = False, Data Type = Guid, Field Size = 16, Req'd for Insert = False, Default Value = 
        ''' </summary>

        Public Property PackageSyncIdentifier() As System.Guid
            Get
                Return Me.m_PackageSyncIdentifier
            End Get
            Set(ByVal value As System.Guid)
                Me.SetFieldValue(Of System.Guid)(Me.m_PackageSyncIdentifier, value, "PackageSyncIdentifier", True)
            End Set
        End Property

        <DataMember(Name:="Coverage", EmitDefaultValue:=False)> Protected m_Coverage As Coverage
        ''' <summary>
        ''' The Coverage Property (Coverage table)
        ''' </summary>

        Public Property Coverage() As Coverage
            Get
                ' Unlike IncomeLoss.Coverage, this getter creates nothing and can return Nothing.
                ' Callers and the Children accessor must allow for a missing Coverage here.
                Return m_Coverage
            End Get
            Set(ByVal value As Coverage)
                Me.SetFieldValue(Of Coverage)(Me.m_Coverage, value, "Coverage", False)
            End Set
        End Property

        <NonSerialized()>
        Private m_Children As Children(Of IncidentalCoverage)

        Public Overrides ReadOnly Property Children As Children
            Get
                ' The Children list is built once, on first access, and then cached. The field has
                ' no DataMember and is NonSerialized, so a deserialized object starts without it
                ' and rebuilds it here. The Coverage entry reads and writes through the Coverage
                ' property, so that property's getter and setter rules apply to it.
                If Me.m_Children Is Nothing Then
                    Me.m_Children = New Children(Of IncidentalCoverage)(MyBase.Children)
                    Me.m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                End If
                Return Me.m_Children
            End Get
        End Property

        ''' <summary>
        ''' Whitespace-only Description and Calculation are set to Nothing here so that, with
        ''' EmitDefaultValue:=False, they are left out of the payload instead of being sent as blank
        ''' text. OnSerializedMethod undoes this, so both methods must list the same fields; a
        ''' string field added to one and not the other would stay Nothing after every write.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Calculation) Then
                Me.m_Calculation = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Puts String.Empty back after writing so the live object never keeps Nothing in these
        ''' fields. A value that held only spaces, such as "   ", comes back as String.Empty and not
        ''' as the original spaces. This assignment goes to the field directly, not through
        ''' SetFieldValue.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_Calculation Is Nothing Then
                Me.m_Calculation = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run constructors or field initializers. Any member
        ''' missing from the payload, including one dropped by OnSerializingMethod, therefore
        ''' arrives as Nothing. This restores the String.Empty that the initializers give a newly
        ''' built object, so the getters return an empty string rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_Calculation Is Nothing Then
                Me.m_Calculation = String.Empty
            End If

        End Sub

    End Class


    ''' <summary>
    ''' The same EmitDefaultValue rule applies, so a False SuffocationIncluded or a zero id is not
    ''' written. This class has no string members, so it has no serialization hooks.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "LossOfIncome", "",
    "policy_id", "policyimage_num", "location_num", "lossofincome_num")>
    <Coverage("LossOfIncomeCoverageLink", True)>
    Public Class IncomeLoss
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithCoverage
        Implements IPDetObjWithPackageUnitNum

        ''' <summary>
        ''' Returns "LossOfIncomeNum", the DataMember and SetFieldValue name used by UnitNum.
        ''' ParentUnitNumFieldName matches the DataField of m_LossOfIncomeNum, and the two must stay
        ''' in step.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "LossOfIncomeNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "lossofincome_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException()
        End Sub

        <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Int32
        ''' <summary>
        ''' The PackagePartNum property (packagepart_num field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property PackagePartNum() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property
        ''' <summary>
        ''' The PackageUnitNum property (package_unit_num field)
        ''' Key Field = True, Data Type = String, Field Size = 17, Req'd for Insert = True, Default Value = descr + ';' + Continuity.getDescr(continuity_id, packagepart_num)
        ''' </summary>
        <DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue

        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If Me.m_PackageUnitNum Is Nothing Then Me.m_PackageUnitNum = New IdValue()
                Return Me.m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        <DataField("extendfarmincomeoption_id")> <DataMember(Name:="ExtendFarmIncomeOptionId", EmitDefaultValue:=False)> Protected m_ExtendFarmIncomeOptionId As Int32
        ''' <summary>
        ''' The ExtendFarmIncomeOptionId property (extendfarmincomeoption_id field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property ExtendFarmIncomeOptionId() As Int32
            Get
                Return Me.m_ExtendFarmIncomeOptionId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_ExtendFarmIncomeOptionId, value, "ExtendFarmIncomeOptionId", True)
            End Set
        End Property

        <DataField("restorationmonths_id")> <DataMember(Name:="RestorationMonthsId", EmitDefaultValue:=False)> Protected m_RestorationMonthsId As Int32
        ''' <summary>
        ''' The RestorationMonthsId property (restorationmonths_id field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property RestorationMonthsId() As Int32
            Get
                Return Me.m_RestorationMonthsId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_RestorationMonthsId, value, "RestorationMonthsId", True)
            End Set
        End Property

        <DataField("suffocation_included")> <DataMember(Name:="SuffocationIncluded", EmitDefaultValue:=False)> Protected m_SuffocationIncluded As Boolean
        ''' <summary>
        ''' The SuffocationIncluded property (suffocation_included field)
        ''' Key Field = False, Data Type = Boolean, Field Size = 1, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property SuffocationIncluded() As Boolean
            Get
                Return Me.m_SuffocationIncluded
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_SuffocationIncluded, value, "SuffocationIncluded", True)
            End Set
        End Property

        <DataField("coinsurancetype_id")> <DataMember(Name:="CoinsuranceTypeId", EmitDefaultValue:=False)> Protected m_CoinsuranceTypeId As Int32
        ''' <summary>
        ''' The CoinsuranceTypeId property (coinsurancetype_id field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property CoinsuranceTypeId() As Int32
            Get
                Return Me.m_CoinsuranceTypeId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_CoinsuranceTypeId, value, "CoinsuranceTypeId", True)
            End Set
        End Property


        ''' <summary>
        ''' In this class LocationNum is an Int32, whereas IncidentalCoverage.LocationNum is an
        ''' IdValue, so shared code cannot read or assign the two in the same way.
        ''' </summary>
        <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As Int32
        ''' <summary>
        ''' The LocationNum property (location_num field)
        ''' Key Field = False, Data Type = Integer, Field Size = 0, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property LocationNum() As Int32
            Get
                Return Me.m_LocationNum
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The UnitNum property (lossofincome_num field)
        ''' Key Field = True, Data Type = String, Field Size = 30, Req'd for Insert = True, Default Value = description +';'+ incomelosstype.IncomeLossExists(lossofincome_lossofincometype_id))
        ''' </summary>
        <DataField("lossofincome_num")> <DataMember(Name:="LossOfIncomeNum", EmitDefaultValue:=False)> Protected m_LossOfIncomeNum As IdValue

        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' As with PackageUnitNum, this getter never returns Nothing, and the empty IdValue
                ' it creates is stored without passing through SetFieldValue.
                If Me.m_LossOfIncomeNum Is Nothing Then Me.m_LossOfIncomeNum = New IdValue()
                Return Me.m_LossOfIncomeNum
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_LossOfIncomeNum, value, "LossOfIncomeNum", True)
            End Set
        End Property

        <DataField("lossofincome_display_num")> <DataMember(Name:="LossOfIncomeDisplayNum", EmitDefaultValue:=False)> Protected m_LossOfIncomeDisplayNum As Int32
        ''' <summary>
        ''' The DisplayNum property (lossofincome_display_num field)
        ''' Key Field = False, Data Type = Integer, Field Size = 4, Req'd for Insert = False, Default Value = 0
        ''' </summary>

        Public Property DisplayNum() As Int32 Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return Me.m_LossOfIncomeDisplayNum
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Integer)(Me.m_LossOfIncomeDisplayNum, value, "LossOfIncomeDisplayNum", True)
            End Set
        End Property

        <DataMember(Name:="Coverage", EmitDefaultValue:=False)>
        Protected m_Coverage As Coverage
        ''' <summary>
        ''' The Coverage Property (Coverage table)
        ''' </summary>

        <LinkTable("LossOfIncomeCoverageLink", New String() {"policy_id", "policyimage_num", "location_num", "lossofincome_num", "coverage_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Coverage As Coverage Implements IPDetObjWithCoverage.Coverage
            Get
                ' The getter never returns Nothing. When no Coverage is held, it stores a new one
                ' straight into the field, bypassing SetFieldValue, and calls ResetIsChanged on it
                ' before returning it. Any read creates this placeholder, including the reads made
                ' by CoverageCodeId and by the Coverage entry in Children.
                If m_Coverage Is Nothing Then
                    m_Coverage = New Coverage()
                    m_Coverage.ResetIsChanged()
                End If
                Return m_Coverage
            End Get
            Set(value As Coverage)
                Me.SetFieldValue(Of Coverage)(Me.m_Coverage, value, "Coverage", False)
            End Set
        End Property

        Public ReadOnly Property CoverageCodeId As Integer Implements IPDetObjWithCoverage.CoverageCodeId
            Get
                ' Me.Coverage always yields an object, so this check always passes. Reading
                ' CoverageCodeId on an object with no Coverage creates the placeholder as a side
                ' effect and returns the placeholder's id.
                If Me.Coverage IsNot Nothing Then
                    Return Me.Coverage.CoverageCodeId
                End If
                ' Returning Nothing from an Integer property yields 0.
                Return Nothing
            End Get
        End Property


        <NonSerialized()>
        Private m_Children As Children(Of IncomeLoss)

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Same lazy, cached build as in IncidentalCoverage. Because the entry reads
                ' Coverage through its getter, walking the children creates the placeholder
                ' Coverage when none is held.
                If Me.m_Children Is Nothing Then
                    Me.m_Children = New Children(Of IncomeLoss)(MyBase.Children)
                    Me.m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                End If
                Return Me.m_Children
            End Get
        End Property

    End Class

End Namespace
