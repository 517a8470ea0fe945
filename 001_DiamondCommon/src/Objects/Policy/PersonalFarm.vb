' Holds one farm policy detail record and exposes each stored value as a property. DataField
' attributes map fields to table columns, and DataMember attributes give their serialized names.
' Every setter hands the field, the new value, a name string and True to the inherited
' SetFieldValue, so whatever the base class does on assignment applies the same way to every
' property. The unit-number members tie the record to its parent through commercialfarm_num, which
' is also the third key column in the class-level DataTable attribute. Three serialization
' callbacks keep ExtendedPropertiesXml as an empty string in memory but as Nothing while it is
' being written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    ''' <summary>
    ''' Personal Farm Policy Detail object
    ''' </summary>
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    <DataTable("Connection_Company", "CommercialFarm", "", New String() {"policy_id", "policyimage_num", "commercialfarm_num"})> _
    Public Class PersonalFarm
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum
        ''' <summary>
        ''' Creates a new Personal Farm object
        ''' </summary>
        ''' <exclude />
        Public Sub New()
            ' IdValue is a reference type, so it is created here and UnitNum does not return
            ' Nothing on a freshly constructed object. ExtendedPropertiesXml starts as an empty
            ' string, the same state the deserialization callback at the bottom of the class
            ' restores.
            m_CommercialFarmNum = New IdValue()
            m_ExtendedPropertiesXml = String.Empty
        End Sub

        ''' <summary>
        ''' Returns "CommercialFarmNum", not "UnitNum". The string matches the DataMember name of
        ''' m_CommercialFarmNum and the name passed to SetFieldValue in the UnitNum setter. Any
        ''' lookup by this string therefore uses the serialized or field name, not the VB property
        ''' name.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "CommercialFarmNum"
        End Function

        ''' <summary>
        ''' Must stay equal to the DataField column on m_CommercialFarmNum and the third key column
        ''' in the class DataTable attribute, because all three name the same value.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "commercialfarm_num"
        End Function

        Public Sub SetParentNums(parentDatas As ParentData()) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' This is the only member here with EmitDefaultValue True, so the unit number is written
        ''' even when it holds its default. It is Protected, so derived classes can read or replace
        ''' it without going through SetFieldValue.
        ''' </summary>
        <DataField("commercialfarm_num")>
        <DataMember(Name:="CommercialFarmNum", EmitDefaultValue:=True)>
        Protected m_CommercialFarmNum As IdValue

        ''' <summary>
        ''' Exposes m_CommercialFarmNum under the interface name UnitNum. No separate field exists,
        ''' so UnitNum and the CommercialFarmNum column always carry the same value.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                Return m_CommercialFarmNum
            End Get
            Set
                ' Passes "CommercialFarmNum" rather than "UnitNum" as the name, matching
                ' ParentUnitNumPropertyName above.
                SetFieldValue(m_CommercialFarmNum, Value, "CommercialFarmNum", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False, a zero is left out of the serialized output. An absent
        ''' member then deserializes back to the Integer default of 0, so zero and "not sent" look
        ''' the same.
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Implements the package-part interface member directly over m_PackagePartNum, with no
        ''' conversion.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property


        ''' <summary>
        ''' The three employee counts are independent Integers. Nothing here checks ranges or ties
        ''' them together, so a negative count or any mix of counts is stored as given.
        ''' </summary>
        <DataField("employees_fulltime")>
        <DataMember(Name:="EmployeesFullTime", EmitDefaultValue:=False)>
        Protected m_EmployeesFullTime As Integer

        Public Property EmployeesFullTime As Integer
            Get
                Return m_EmployeesFullTime
            End Get
            Set
                SetFieldValue(m_EmployeesFullTime, Value, "EmployeesFullTime", True)
            End Set
        End Property

        ''' <summary>
        ''' The count buckets are split by days worked, 1 to 40 and 41 to 179, as the column names
        ''' show. The class does nothing to assign employees to a bucket.
        ''' </summary>
        <DataField("employees_parttime_1_40_days")>
        <DataMember(Name:="EmployeesPartTime1To40Days", EmitDefaultValue:=False)>
        Protected m_EmployeesPartTime1To40Days As Integer

        Public Property EmployeesPartTime1To40Days As Integer
            Get
                Return m_EmployeesPartTime1To40Days
            End Get
            Set
                SetFieldValue(m_EmployeesPartTime1To40Days, Value, "EmployeesPartTime1To40Days", True)
            End Set
        End Property

        <DataField("employees_parttime_41_179_days")>
        <DataMember(Name:="EmployeesPartTime41To179Days", EmitDefaultValue:=False)>
        Protected m_EmployeesPartTime41To179Days As Integer

        Public Property EmployeesPartTime41To179Days As Integer
            Get
                Return m_EmployeesPartTime41To179Days
            End Get
            Set
                SetFieldValue(m_EmployeesPartTime41To179Days, Value, "EmployeesPartTime41To179Days", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a raw Integer id. Its meaning depends on whatever table or list the calling
        ''' code looks it up in.
        ''' </summary>
        <DataField("entitytype_id")>
        <DataMember(Name:="EntityTypeId", EmitDefaultValue:=False)>
        Protected m_EntityTypeId As Integer

        Public Property EntityTypeId As Integer
            Get
                Return m_EntityTypeId
            End Get
            Set
                SetFieldValue(m_EntityTypeId, Value, "EntityTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Booleans with EmitDefaultValue False are serialized only when True. False and "missing"
        ''' therefore read back the same way.
        ''' </summary>
        <DataField("extended_authority")>
        <DataMember(Name:="ExtendedAuthority", EmitDefaultValue:=False)>
        Protected m_ExtendedAuthority As Boolean

        Public Property ExtendedAuthority As Boolean
            Get
                Return m_ExtendedAuthority
            End Get
            Set
                SetFieldValue(m_ExtendedAuthority, Value, "ExtendedAuthority", True)
            End Set
        End Property

        ''' <summary>
        ''' Has a DataMember but no DataField, so it travels with the serialized object but is not
        ''' mapped to a table column like the fields around it.
        ''' </summary>
        <DataMember(Name:="ExternalRequest", EmitDefaultValue:=False)>
        Protected m_ExternalRequest As Boolean

        Public Property ExternalRequest As Boolean
            Get
                Return m_ExternalRequest
            End Get
            Set
                SetFieldValue(m_ExternalRequest, Value, "ExternalRequest", True)
            End Set
        End Property

        ''' <summary>
        ''' Another raw Integer id. A value of 0 is also how an unset id appears after a round trip,
        ''' because zero is not emitted.
        ''' </summary>
        <DataField("liabilityoption_id")>
        <DataMember(Name:="LiabilityOptionId", EmitDefaultValue:=False)>
        Protected m_LiabilityOptionId As Integer

        Public Property LiabilityOptionId As Integer
            Get
                Return m_LiabilityOptionId
            End Get
            Set
                SetFieldValue(m_LiabilityOptionId, Value, "LiabilityOptionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Wind and non-wind premiums are separate Decimal fields. This class never adds them up or
        ''' compares them with the other premium fields.
        ''' </summary>
        <DataField("wind_premium")>
        <DataMember(Name:="WindPremium", EmitDefaultValue:=False)>
        Protected m_WindPremium As Decimal

        Public Property WindPremium As Decimal
            Get
                Return m_WindPremium
            End Get
            Set
                SetFieldValue(m_WindPremium, Value, "WindPremium", True)
            End Set
        End Property

        <DataField("nonwind_premium")>
        <DataMember(Name:="NonWindPremium", EmitDefaultValue:=False)>
        Protected m_NonWindPremium As Decimal

        Public Property NonWindPremium As Decimal
            Get
                Return m_NonWindPremium
            End Get
            Set
                SetFieldValue(m_NonWindPremium, Value, "NonWindPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal amounts keep their exact scale. A zero is left out of serialization and comes
        ''' back as 0.
        ''' </summary>
        <DataField("guarantee_fund")>
        <DataMember(Name:="GuaranteeFund", EmitDefaultValue:=False)>
        Protected m_GuaranteeFund As Decimal

        Public Property GuaranteeFund As Decimal
            Get
                Return m_GuaranteeFund
            End Get
            Set
                SetFieldValue(m_GuaranteeFund, Value, "GuaranteeFund", True)
            End Set
        End Property

        ''' <summary>
        ''' The inspection fee amount and its type id are stored independently. Setting one does not
        ''' change or check the other, and the same holds for the reinstatement and rewrite fee
        ''' pairs below.
        ''' </summary>
        <DataField("inspection_fee_amount")>
        <DataMember(Name:="InspectionFeeAmount", EmitDefaultValue:=False)>
        Protected m_InspectionFeeAmount As Decimal

        Public Property InspectionFeeAmount As Decimal
            Get
                Return m_InspectionFeeAmount
            End Get
            Set
                SetFieldValue(m_InspectionFeeAmount, Value, "InspectionFeeAmount", True)
            End Set
        End Property

        <DataField("inspectionfeetype_id")>
        <DataMember(Name:="InspectionFeeTypeId", EmitDefaultValue:=False)>
        Protected m_InspectionFeeTypeId As Integer

        Public Property InspectionFeeTypeId As Integer
            Get
                Return m_InspectionFeeTypeId
            End Get
            Set
                SetFieldValue(m_InspectionFeeTypeId, Value, "InspectionFeeTypeId", True)
            End Set
        End Property

        <DataField("prior_losses")>
        <DataMember(Name:="PriorLosses", EmitDefaultValue:=False)>
        Protected m_PriorLosses As Integer

        Public Property PriorLosses As Integer
            Get
                Return m_PriorLosses
            End Get
            Set
                SetFieldValue(m_PriorLosses, Value, "PriorLosses", True)
            End Set
        End Property

        ''' <summary>
        ''' Expected to be an empty string rather than Nothing whenever the object is outside a
        ''' serialization call. The setter still accepts Nothing, and the value then stays Nothing
        ''' until the next serialize or deserialize callback.
        ''' </summary>
        <DataField("extendedproperties_xml")>
        <DataMember(Name:="ExtendedPropertiesXml", EmitDefaultValue:=False)>
        Protected m_ExtendedPropertiesXml As String

        Public Property ExtendedPropertiesXml As String
            Get
                Return m_ExtendedPropertiesXml
            End Get
            Set
                ' No whitespace or XML checks are done here. The text is stored exactly as given
                ' and only checked for blank when serialization starts.
                SetFieldValue(m_ExtendedPropertiesXml, Value, "ExtendedPropertiesXml", True)
            End Set
        End Property

        ''' <summary>
        ''' A Decimal tax amount that is stored and serialized like the premium amounts, with no
        ''' calculation in this class.
        ''' </summary>
        <DataField("pliga_tax_amount")>
        <DataMember(Name:="PligaTaxAmount", EmitDefaultValue:=False)>
        Protected m_PligaTaxAmount As Decimal

        Public Property PligaTaxAmount As Decimal
            Get
                Return m_PligaTaxAmount
            End Get
            Set
                SetFieldValue(m_PligaTaxAmount, Value, "PligaTaxAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' The change, full-term and written premium values are separate fields. No code here
        ''' derives one from another, so callers must keep them consistent.
        ''' </summary>
        <DataField("premium_chg_written")>
        <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)>
        Protected m_PremiumChangeWritten As Decimal

        Public Property PremiumChangeWritten As Decimal
            Get
                Return m_PremiumChangeWritten
            End Get
            Set
                SetFieldValue(m_PremiumChangeWritten, Value, "PremiumChangeWritten", True)
            End Set
        End Property

        <DataField("premium_fullterm")>
        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
        Protected m_PremiumFullterm As Decimal

        Public Property PremiumFullterm As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set
                SetFieldValue(m_PremiumFullterm, Value, "PremiumFullterm", True)
            End Set
        End Property

        <DataField("premium_written")>
        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)>
        Protected m_PremiumWritten As Decimal

        Public Property PremiumWritten As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set
                SetFieldValue(m_PremiumWritten, Value, "PremiumWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' The reinstatement fee amount is paired by name with ReinstatementFeeTypeId below, but
        ''' the two are set separately.
        ''' </summary>
        <DataField("reinstatement_fee_amount")>
        <DataMember(Name:="ReinstatementFeeAmount", EmitDefaultValue:=False)>
        Protected m_ReinstatementFeeAmount As Decimal

        Public Property ReinstatementFeeAmount As Decimal
            Get
                Return m_ReinstatementFeeAmount
            End Get
            Set
                SetFieldValue(m_ReinstatementFeeAmount, Value, "ReinstatementFeeAmount", True)
            End Set
        End Property

        <DataField("reinstatementfeetype_id")>
        <DataMember(Name:="ReinstatementFeeTypeId", EmitDefaultValue:=False)>
        Protected m_ReinstatementFeeTypeId As Integer

        Public Property ReinstatementFeeTypeId As Integer
            Get
                Return m_ReinstatementFeeTypeId
            End Get
            Set
                SetFieldValue(m_ReinstatementFeeTypeId, Value, "ReinstatementFeeTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The rewrite fee amount is paired by name with RewriteFeeTypeId below and follows the
        ''' same independent-setting rule.
        ''' </summary>
        <DataField("rewrite_fee_amount")>
        <DataMember(Name:="RewriteFeeAmount", EmitDefaultValue:=False)>
        Protected m_RewriteFeeAmount As Decimal

        Public Property RewriteFeeAmount As Decimal
            Get
                Return m_RewriteFeeAmount
            End Get
            Set
                SetFieldValue(m_RewriteFeeAmount, Value, "RewriteFeeAmount", True)
            End Set
        End Property

        <DataField("rewritefeetype_id")>
        <DataMember(Name:="RewriteFeeTypeId", EmitDefaultValue:=False)>
        Protected m_RewriteFeeTypeId As Integer

        Public Property RewriteFeeTypeId As Integer
            Get
                Return m_RewriteFeeTypeId
            End Get
            Set
                SetFieldValue(m_RewriteFeeTypeId, Value, "RewriteFeeTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' An Integer count with no range check. A zero is not emitted when serialized.
        ''' </summary>
        <DataField("qualified_paid_claims_3yr")>
        <DataMember(Name:="QualifiedPaidClaims3Yr", EmitDefaultValue:=False)>
        Protected m_QualifiedPaidClaims3Yr As Integer

        Public Property QualifiedPaidClaims3Yr As Integer
            Get
                Return m_QualifiedPaidClaims3Yr
            End Get
            Set
                SetFieldValue(m_QualifiedPaidClaims3Yr, Value, "QualifiedPaidClaims3Yr", True)
            End Set
        End Property

        ''' <summary>
        ''' As with the other flags, the value is written only when True.
        ''' </summary>
        <DataField("facultative_reinsurance")>
        <DataMember(Name:="FacultativeReinsurance", EmitDefaultValue:=False)>
        Protected m_FacultativeReinsurance As Boolean

        Public Property FacultativeReinsurance As Boolean
            Get
                Return m_FacultativeReinsurance
            End Get
            Set
                SetFieldValue(m_FacultativeReinsurance, Value, "FacultativeReinsurance", True)
            End Set
        End Property

        <DataField("employee_discount")>
        <DataMember(Name:="EmployeeDiscount", EmitDefaultValue:=False)>
        Protected m_EmployeeDiscount As Boolean

        Public Property EmployeeDiscount As Boolean
            Get
                Return m_EmployeeDiscount
            End Get
            Set
                SetFieldValue(m_EmployeeDiscount, Value, "EmployeeDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' Like ExternalRequest, this flag has a DataMember but no DataField, so it is serialized
        ''' but has no table column mapping here.
        ''' </summary>
        <DataMember(Name:="UploadedPolicy", EmitDefaultValue:=False)>
        Protected m_UploadedPolicy As Boolean

        Public Property UploadedPolicy As Boolean
            Get
                Return m_UploadedPolicy
            End Get
            Set
                SetFieldValue(m_UploadedPolicy, Value, "UploadedPolicy", True)
            End Set
        End Property

        ''' <summary>
        ''' This flag also has no DataField and is carried only through serialization.
        ''' </summary>
        <DataMember(Name:="ValidateForUpload", EmitDefaultValue:=False)>
        Protected m_ValidateForUpload As Boolean

        Public Property ValidateForUpload As Boolean
            Get
                Return m_ValidateForUpload
            End Get
            Set
                SetFieldValue(m_ValidateForUpload, Value, "ValidateForUpload", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs before the object is written. A blank or whitespace-only string becomes Nothing so
        ''' that EmitDefaultValue False drops the member from the output. For example, "  " is
        ''' turned into Nothing and is not written at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml)) Then
                m_ExtendedPropertiesXml = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and puts an empty string back, so code using the object
            ' afterwards does not see the temporary Nothing. In the "  " example, the field ends
            ' up as "" rather than its original whitespace.
            If (m_ExtendedPropertiesXml Is Nothing) Then m_ExtendedPropertiesXml = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization does not run the constructor, so an omitted ExtendedPropertiesXml
            ' member arrives as Nothing. Setting it to an empty string here restores the same
            ' state a new object has.
            If (m_ExtendedPropertiesXml Is Nothing) Then m_ExtendedPropertiesXml = String.Empty
        End Sub

    End Class

End Namespace
