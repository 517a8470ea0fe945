' Represents a classification record of a policy detail: a type id, several flags, rate, premium,
' employee counts, payroll, sales receipts and square footage, plus one linked Coverage and a
' collection of linked PolicyUnderwriting records. Every scalar setter passes its value and member
' name to the inherited SetFieldValue with True as the last argument, while the two linked members
' pass False. UnitNum, Coverage and PolicyUnderwritings are created on first read, so their
' getters never return Nothing. Children exposes the two linked members to the base class through
' getter and setter delegates. The serialization callbacks keep a blank Description out of the
' payload and restore it to an empty string afterwards.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes


Namespace Objects.Policy
''' <summary>
''' Records are keyed by policy_id, policyimage_num and classification_num. The same three columns
''' open both LinkTable key lists further down, and each list then adds the linked record's own
''' number.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "Classification", "", _
                                                     "policy_id", _
                                                     "policyimage_num", _
                                                     "classification_num")>
<Coverage("ClassificationCoverageLink", True)>
Public Class Classification
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithCoverage


#Region "Declarations"

    ' Primary Key
    <DataField("classification_num"), DataMember(Name:="ClassificationNum", EmitDefaultValue:=False)> Protected m_ClassificationNum As IdValue
    ''' <summary>
    ''' Each scalar field below maps one DataField column to one DataMember name. With
    ''' EmitDefaultValue:=False, a zero, False or Nothing value is left out of the serialized
    ''' payload.
    ''' </summary>
    <DataField("classificationtype_id"), DataMember(Name:="ClassificationTypeId", EmitDefaultValue:=False)> Protected m_ClassificationTypeId As Integer
    <DataField("islongshore_and_harbor"), DataMember(Name:="IsLongshoreAndHarbor", EmitDefaultValue:=False)> Protected m_IsLongshoreAndHarbor As Boolean
    ''' <summary>
    ''' Starts as an empty string. The serialization handlers at the end keep it that way outside of
    ''' a write.
    ''' </summary>
    <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
    <DataField("rate"), DataMember(Name:="Rate", EmitDefaultValue:=False)> Protected m_Rate As Decimal
    <DataField("manualpremium"), DataMember(Name:="ManualPremium", EmitDefaultValue:=False)> Protected m_ManualPremium As Decimal
    <DataField("number_of_employees"), DataMember(Name:="NumberOfEmployees", EmitDefaultValue:=False)> Protected m_NumberOfEmployees As Integer
    <DataField("number_of_full_time_employees"), DataMember(Name:="NumberOfFullTimeEmployees", EmitDefaultValue:=False)> Protected m_NumberOfFullTimeEmployees As Integer
    <DataField("number_of_executive_officers"), DataMember(Name:="NumberOfExecutiveOfficers", EmitDefaultValue:=False)> Protected m_NumberOfExecutiveOfficers As Integer
    <DataField("number_of_part_time_employees"), DataMember(Name:="NumberOfPartTimeEmployees", EmitDefaultValue:=False)> Protected m_NumberOfPartTimeEmployees As Integer
    ''' <summary>
    ''' Payroll is an Integer while the neighbouring money amounts are Decimal, so it holds whole
    ''' values only.
    ''' </summary>
    <DataField("payroll"), DataMember(Name:="Payroll", EmitDefaultValue:=False)> Protected m_Payroll As Integer
    <DataField("annual_sales_receipts"), DataMember(Name:="AnnualSalesReceipts", EmitDefaultValue:=False)> Protected m_AnnualSalesReceipts As Decimal
    <DataField("is_medical_benefit_exclusion"), DataMember(Name:="IsMedicalBenefitExclusion", EmitDefaultValue:=False)> Protected m_IsMedicalBenefitExclusion As Boolean
    <DataField("is_medical_benefit_reimbursement"), DataMember(Name:="IsMedicalBenefitReimbursement", EmitDefaultValue:=False)> Protected m_IsMedicalBenefitReimbursement As Boolean
    <DataField("is_owner"), DataMember(Name:="IsOwner", EmitDefaultValue:=False)> Protected m_IsOwner As Boolean
    <DataField("has_class_waiver"), DataMember(Name:="HasClassWaiver", EmitDefaultValue:=False)> Protected m_HasClassWaiver As Boolean
    <DataField("commodity_price_stabilization_factor"), DataMember(Name:="CommodityPriceStabilizationFactor", EmitDefaultValue:=False)> Protected m_CommodityPriceStabilizationFactor As Decimal
    ''' <summary>
    ''' The column is_predominant_occupancy maps to a member named without the Is prefix, and the
    ''' property keeps that name.
    ''' </summary>
    <DataField("is_predominant_occupancy"), DataMember(Name:="PredominantOccupancy", EmitDefaultValue:=False)> Protected m_PredominantOccupancy As Boolean
    <DataField("squarefeet"), DataMember(Name:="SquareFeet", EmitDefaultValue:=False)> Protected m_SquareFeet As Integer

    ''' <summary>
    ''' Stays Nothing until the Coverage getter first runs. It has no DataField attribute, unlike
    ''' the scalar fields above.
    ''' </summary>
    <DataMember(Name:="Coverage", EmitDefaultValue:=False)> Protected m_Coverage As Coverage = Nothing

#End Region


#Region "Required IPDetObjWith<..> Implementation"
    ''' <summary>
    ''' Returns ClassificationNum, which is the data member name of the key field; the property that
    ''' exposes that field is UnitNum.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return "ClassificationNum"
    End Function
    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "classification_num"
    End Function
    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException
    End Sub

#End Region

#Region "Properties"
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            ' The key is created on first read, so UnitNum never returns Nothing and a fresh
            ' Classification gets an empty IdValue here.
            If m_ClassificationNum Is Nothing Then
                m_ClassificationNum = New IdValue
            End If
            Return m_ClassificationNum
        End Get
        Set(value As IdValue)
            ' The name passed is ClassificationNum, matching the key field's data member name
            ' rather than the property name.
            SetFieldValue(Of IdValue)(m_ClassificationNum, value, "ClassificationNum", True)
        End Set
    End Property
    Public Property ClassificationTypeId() As Integer
        Get
            Return m_ClassificationTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClassificationTypeId, value, "ClassificationTypeId", True)
        End Set
    End Property
    Public Property IsLongshoreAndHarbor() As Boolean
        Get
            Return m_IsLongshoreAndHarbor
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsLongshoreAndHarbor, value, "IsLongshoreAndHarbor", True)
        End Set
    End Property
    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(m_Description, value, "Description", True)
        End Set
    End Property
    Public Property Rate() As Decimal
        Get
            Return m_Rate
        End Get
        Set(value As Decimal)
            SetFieldValue(m_Rate, value, "Rate", True)
        End Set
    End Property
    Public Property ManualPremium() As Decimal
        Get
            Return m_ManualPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(m_ManualPremium, value, "ManualPremium", True)
        End Set
    End Property
    Public Property NumberOfEmployees() As Integer
        Get
            Return m_NumberOfEmployees
        End Get
        Set(value As Integer)
            SetFieldValue(m_NumberOfEmployees, value, "NumberOfEmployees", True)
        End Set
    End Property
    Public Property NumberOfFullTimeEmployees() As Integer
        Get
            Return m_NumberOfFullTimeEmployees
        End Get
        Set(value As Integer)
            SetFieldValue(m_NumberOfFullTimeEmployees, value, "NumberOfFullTimeEmployees", True)
        End Set
    End Property
    Public Property NumberOfExecutiveOfficers() As Integer
        Get
            Return m_NumberOfExecutiveOfficers
        End Get
        Set(value As Integer)
            SetFieldValue(m_NumberOfExecutiveOfficers, value, "NumberOfExecutiveOfficers", True)
        End Set
    End Property
    Public Property NumberOfPartTimeEmployees() As Integer
        Get
            Return m_NumberOfPartTimeEmployees
        End Get
        Set(value As Integer)
            SetFieldValue(m_NumberOfPartTimeEmployees, value, "NumberOfPartTimeEmployees", True)
        End Set
    End Property
    Public Property Payroll() As Integer
        Get
            Return m_Payroll
        End Get
        Set(value As Integer)
            SetFieldValue(m_Payroll, value, "Payroll", True)
        End Set
    End Property
    Public Property AnnualSalesReceipts() As Decimal
        Get
            Return m_AnnualSalesReceipts
        End Get
        Set(value As Decimal)
            SetFieldValue(m_AnnualSalesReceipts, value, "AnnualSalesReceipts", True)
        End Set
    End Property
    Public Property IsMedicalBenefitExclusion() As Boolean
        Get
            Return m_IsMedicalBenefitExclusion
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsMedicalBenefitExclusion, value, "IsMedicalBenefitExclusion", True)
        End Set
    End Property
    Public Property IsMedicalBenefitReimbursement() As Boolean
        Get
            Return m_IsMedicalBenefitReimbursement
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsMedicalBenefitReimbursement, value, "IsMedicalBenefitReimbursement", True)
        End Set
    End Property
    Public Property IsOwner() As Boolean
        Get
            Return m_IsOwner
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsOwner, value, "IsOwner", True)
        End Set
    End Property
    Public Property HasClassWaiver() As Boolean
        Get
            Return m_HasClassWaiver
        End Get
        Set(value As Boolean)
            SetFieldValue(m_HasClassWaiver, value, "HasClassWaiver", True)
        End Set
    End Property
    Public Property CommodityPriceStabilizationFactor() As Decimal
        Get
            Return m_CommodityPriceStabilizationFactor
        End Get
        Set(value As Decimal)
            SetFieldValue(m_CommodityPriceStabilizationFactor, value, "CommodityPriceStabilizationFactor", True)
        End Set
    End Property
    Public Property PredominantOccupancy() As Boolean
        Get
            Return m_PredominantOccupancy
        End Get
        Set(value As Boolean)
            SetFieldValue(m_PredominantOccupancy, value, "PredominantOccupancy", True)
        End Set
    End Property
    Public Property SquareFeet() As Integer
        Get
            Return m_SquareFeet
        End Get
        Set(value As Integer)
            SetFieldValue(m_SquareFeet, value, "SquareFeet", True)
        End Set
    End Property
    ''' <summary>
    ''' The first array repeats the three key columns and adds coverage_num. The second lists five
    ''' further columns, among them coveragecode_id.
    ''' </summary>
    <LinkTable("ClassificationCoverageLink", _
               New String() {"policy_id", "policyimage_num", "classification_num", "coverage_num"}, _
               New String() {"detailstatuscode_id", "added_date", "pcadded_date", "coveragecode_id", "last_modified_date"})>
    Public Property Coverage() As Coverage Implements IPDetObjWithCoverage.Coverage
        Get
            ' A Coverage is built on first read, so every caller gets an object, including
            ' CoverageCodeId and the Children accessor.
            If m_Coverage Is Nothing Then
                m_Coverage = New Coverage
                ' The reset comes first and the fixed code id 987654 is assigned after it. As a
                ' result, a new Classification reports that code id through CoverageCodeId.
                m_Coverage.ResetIsChanged()
                m_Coverage.CoverageCodeId = 987654
            End If
            Return m_Coverage
        End Get
        Set(value As Coverage)
            ' Passes False as the last argument, as PolicyUnderwritings does, whereas every scalar
            ' setter in this class passes True.
            SetFieldValue(m_Coverage, value, "Coverage", False)
        End Set
    End Property

    ''' <summary>
    ''' Keyed like the coverage link but ending in policyunderwriting_num. Its second list includes
    ''' packagepart_num.
    ''' </summary>
    <LinkTable("ClassificationPolicyUnderwritingLink", _
               New String() {"policy_id", "policyimage_num", "classification_num", "policyunderwriting_num"}, _
               New String() {"detailstatuscode_id", "pcadded_date", "last_modified_date", "packagepart_num"})>
    Public Property PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)
        Get
            ' The collection is created empty on first read, so callers can add to it without a
            ' Nothing check.
            If m_PolicyUnderwritings Is Nothing Then m_PolicyUnderwritings = New InsCollection(Of PolicyUnderwriting)
            Return m_PolicyUnderwritings
        End Get
        Set(value As InsCollection(Of PolicyUnderwriting))
            SetFieldValue(Of InsCollection(Of PolicyUnderwriting))(m_PolicyUnderwritings, value, "PolicyUnderwritings", False)
        End Set
    End Property

    ''' <summary>
    ''' Reads through the Coverage getter, which creates the Coverage when it is missing. On a new
    ''' Classification this returns 987654 and leaves m_Coverage assigned.
    ''' </summary>
    Public ReadOnly Property CoverageCodeId As Integer Implements IPDetObjWithCoverage.CoverageCodeId
        Get
            If Coverage IsNot Nothing Then
                Return Coverage.CoverageCodeId
            Else
                Return Nothing
            End If
        End Get
    End Property
#End Region
#Region "Children Setup"
    ''' <summary>
    ''' Built once and cached. It wraps the base class Children as they are at that moment and adds
    ''' two named entries whose delegates read and assign the linked members.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of Classification)(MyBase.Children)
                m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)                   'Required for peer comparison
                ' Reading through this delegate runs the PolicyUnderwritings getter, which creates
                ' an empty collection if none is set.
                m_Children.Add(Of InsCollection(Of PolicyUnderwriting))("PolicyUnderwritings", Function(x) x.PolicyUnderwritings, Sub(x, y) x.PolicyUnderwritings = y)
            End If
            Return m_Children
        End Get
    End Property

    ''' <summary>
    ''' Excluded from serialization, so after deserialization it is Nothing and Children rebuilds it
    ''' on the next read.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of Classification)
    ''' <summary>
    ''' Backing field for PolicyUnderwritings, declared here rather than with the other fields. It
    ''' is Nothing until the property is first read or set.
    ''' </summary>
    <DataMember(Name:="PolicyUnderwritings", EmitDefaultValue:=False)>
    Protected m_PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)
#End Region


#Region "Serialization Handlers"

    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' A blank or whitespace-only Description is set to Nothing so it is left out of the
        ' payload; for example, a value of two spaces is not written.
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Restores an empty string once writing ends, so a whitespace-only Description comes back
        ' empty rather than as its old value.
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' An omitted Description arrives as Nothing, because field initializers do not run during
        ' data contract deserialization; this resets it to an empty string.
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

#End Region

End Class
End Namespace
