' Holds one multiple-carrier insurance row of a policy as a serializable data object. DataField
' ties each field to a database column and DataMember ties it to a wire name. Every setter routes
' its value through the inherited SetFieldValue with the field, its member name and True, while
' getters read the backing field directly. The IdValue getters create an empty instance on first
' read instead of returning Nothing. Three serialization callbacks swap CompanyPolicyNumber
' between String.Empty and Nothing around each write and after each read, so a blank number is
' left out of the output but is not Nothing in memory.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Interfaces
Imports Diamond.Common.Objects.Auditing
Imports Diamond.Common.Objects.Interfaces
Namespace Objects.Policy
''' <summary>
''' The DataTable key list names policy_id, policyimage_num and multiplecarrierinsurance_num; of
''' these, only multiplecarrierinsurance_num is mapped by a field in this class.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataLoader("Connection_Company", "MultipleCarrierInsurance")> _
<DataTable("Connection_Company", "MultipleCarrierInsurance", "", New String() {"policy_id", "policyimage_num", "multiplecarrierinsurance_num"})> _
<Entity("MultipleCarrierInsurancenamelink", "", "", "", False, True, True, True, True)> _
Public Class MultipleCarrier
    Inherits InsPolicyEntity
    Implements IPDetObjWithPackageUnitNum
#Region " Private Data "
    ''' <summary>
    ''' Row number of this carrier entry. It is exposed only through UnitNum, whose getter creates
    ''' it lazily.
    ''' </summary>
    <DataField("multiplecarrierinsurance_num")> <DataMember(Name:="MultipleCarrierInsuranceNum", EmitDefaultValue:=False)> _
    Private m_MultipleCarrierInsuranceNum As IdValue
    ''' <summary>
    ''' Exposed as DisplayNum; with EmitDefaultValue:=False a value of 0 is left out of serialized
    ''' output and reads back as 0.
    ''' </summary>
    <DataField("multiplecarrierinsurance_display_num")> <DataMember(Name:="MultipleCarrierInsuranceDisplayNum", EmitDefaultValue:=False)> _
    Private m_MultipleCarrierInsuranceDisplayNum As Integer
    <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Integer
    <DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
    Protected m_PackageUnitNum As IdValue
    <DataField("companypolicynumber")> <DataMember(Name:="CompanyPolicyNumber", EmitDefaultValue:=False)> _
    Protected m_CompanyPolicyNumber As String
    ''' <summary>
    ''' Every coverage amount is a Decimal with EmitDefaultValue:=False, so an amount of 0 is
    ''' omitted when written and comes back as 0 when read; no setter checks sign or range.
    ''' </summary>
    <DataField("coverage_additional")> <DataMember(Name:="CoverageAdditional", EmitDefaultValue:=False)> _
    Protected m_CoverageAdditional As Decimal
    <DataField("coverage_addlivingcost")> <DataMember(Name:="CoverageAdditionalLivingCost", EmitDefaultValue:=False)> _
    Protected m_CoverageAdditionalLivingCost As Decimal
    <DataField("coverage_farmbarns")> <DataMember(Name:="CoverageFarmBarns", EmitDefaultValue:=False)> _
    Protected m_CoverageFarmBarns As Decimal
    <DataField("coverage_personalproperty")> <DataMember(Name:="CoveragePersonalProperty", EmitDefaultValue:=False)> _
    Protected m_CoveragePersonalProperty As Decimal
    <DataField("coverage_relatedprivatestructures")> <DataMember(Name:="CoverageRelatedPrivateStructures", EmitDefaultValue:=False)> _
    Protected m_CoverageRelatedPrivateStructures As Decimal
    <DataField("coverage_residence")> <DataMember(Name:="CoverageResidence", EmitDefaultValue:=False)> _
    Protected m_CoverageResidence As Decimal
    <DataField("coverage_schedfarmpersonalproperty")> <DataMember(Name:="CoverageSchededuledFarmPersonalProperty", EmitDefaultValue:=False)> _
    Protected m_CoverageSchededuledFarmPersonalProperty As Decimal
    <DataField("coverage_unschedfarmpersonalproperty")> <DataMember(Name:="CoverageUnscheduledFarmPersonalProperty", EmitDefaultValue:=False)> _
    Protected m_CoverageUnscheduledFarmPersonalProperty As Decimal
    <DataField("percentoftotallimit")> <DataMember(Name:="PercentOfTotalLimit", EmitDefaultValue:=False)> _
    Protected m_PercentOfTotalLimit As Integer
    ''' <summary>
    ''' A Byte holds only 0 through 255, and 0 is omitted from serialized output like the other
    ''' defaults.
    ''' </summary>
    <DataField("multipleinsurancecoveragetype_id")> <DataMember(Name:="MultipleInsuranceCoverageTypeId", EmitDefaultValue:=False)> _
    Protected m_MultipleInsuranceCoverageTypeId As Byte
#End Region
    Public Sub New()
        MyBase.New()
        ' Starts as String.Empty so a new object never returns Nothing from CompanyPolicyNumber;
        ' the numeric fields keep their zero defaults.
        m_CompanyPolicyNumber = String.Empty
    End Sub
#Region " Interface Implementations "
#Region " Parent Interface Unit "
    ''' <summary>
    ''' This string must match the member name that the UnitNum setter passes to SetFieldValue and
    ''' the DataMember name of m_MultipleCarrierInsuranceNum.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "MultipleCarrierInsuranceNum"
    End Function
    ''' <summary>
    ''' Must match the DataField column of m_MultipleCarrierInsuranceNum and the last key column in
    ''' the DataTable attribute.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "multiplecarrierinsurance_num"
    End Function
#End Region
#Region " Parent Data Interface "
    ''' <summary>
    ''' The body is empty, so parentDatas has no effect on any field here.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
    End Sub
#End Region
#Region " Package Part Object With Units Interface "
    Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            ' Lazy creation means the getter never returns Nothing, even after the setter stored
            ' Nothing; the first read on a fresh object allocates a new IdValue and keeps it in
            ' the field.
            If m_MultipleCarrierInsuranceNum Is Nothing Then m_MultipleCarrierInsuranceNum = New IdValue
            Return m_MultipleCarrierInsuranceNum
        End Get
        Set(ByVal value As IdValue)
            ' Reports the change under "MultipleCarrierInsuranceNum" rather than "UnitNum", the
            ' same name ParentUnitNumPropertyName returns.
            SetFieldValue(m_MultipleCarrierInsuranceNum, value, "MultipleCarrierInsuranceNum", True)
        End Set
    End Property
    Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
        Get
            Return m_MultipleCarrierInsuranceDisplayNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_MultipleCarrierInsuranceDisplayNum, value, "MultipleCarrierInsuranceDisplayNum", True)
        End Set
    End Property
#End Region
#Region " Package Part Object With Parts Interface "
    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property
#End Region
#Region " Package Part Object With Parent Units Interface "
    Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            ' Same lazy creation as UnitNum, so callers can read PackageUnitNum without a Nothing
            ' check.
            If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
            Return m_PackageUnitNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
        End Set
    End Property
#End Region
#End Region
#Region " Public Properties "
    Public Property CompanyPolicyNumber() As String
        Get
            Return m_CompanyPolicyNumber
        End Get
        Set(ByVal value As String)
            ' Nothing or whitespace can be stored here. After the next serialization the callbacks
            ' leave String.Empty in its place: for example, "  " becomes Nothing while writing and
            ' String.Empty afterwards.
            SetFieldValue(m_CompanyPolicyNumber, value, "CompanyPolicyNumber", True)
        End Set
    End Property
    Public Property CoverageAdditional() As Decimal
        Get
            Return m_CoverageAdditional
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CoverageAdditional, value, "CoverageAdditional", True)
        End Set
    End Property
    Public Property CoverageAdditionalLivingCost() As Decimal
        Get
            Return m_CoverageAdditionalLivingCost
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CoverageAdditionalLivingCost, value, "CoverageAdditionalLivingCost", True)
        End Set
    End Property
    Public Property CoverageFarmBarns() As Decimal
        Get
            Return m_CoverageFarmBarns
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CoverageFarmBarns, value, "CoverageFarmBarns", True)
        End Set
    End Property
    Public Property CoveragePersonalProperty() As Decimal
        Get
            Return m_CoveragePersonalProperty
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CoveragePersonalProperty, value, "CoveragePersonalProperty", True)
        End Set
    End Property
    Public Property CoverageRelatedPrivateStructures() As Decimal
        Get
            Return m_CoverageRelatedPrivateStructures
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CoverageRelatedPrivateStructures, value, "CoverageRelatedPrivateStructures", True)
        End Set
    End Property
    Public Property CoverageResidence() As Decimal
        Get
            Return m_CoverageResidence
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CoverageResidence, value, "CoverageResidence", True)
        End Set
    End Property
    Public Property CoverageSchededuledFarmPersonalProperty() As Decimal
        Get
            Return m_CoverageSchededuledFarmPersonalProperty
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CoverageSchededuledFarmPersonalProperty, value, "CoverageSchededuledFarmPersonalProperty", True)
        End Set
    End Property
    Public Property CoverageUnscheduledFarmPersonalProperty() As Decimal
        Get
            Return m_CoverageUnscheduledFarmPersonalProperty
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CoverageUnscheduledFarmPersonalProperty, value, "CoverageUnscheduledFarmPersonalProperty", True)
        End Set
    End Property
    Public Property PercentOfTotalLimit() As Integer
        Get
            Return m_PercentOfTotalLimit
        End Get
        Set(ByVal value As Integer)
            ' No check keeps this within 0 to 100; a value such as 150 is stored and serialized as
            ' given.
            SetFieldValue(m_PercentOfTotalLimit, value, "PercentOfTotalLimit", True)
        End Set
    End Property
    Public Property MultipleInsuranceCoverageTypeId() As Byte
        Get
            Return m_MultipleInsuranceCoverageTypeId
        End Get
        Set(ByVal value As Byte)
            SetFieldValue(m_MultipleInsuranceCoverageTypeId, value, "MultipleInsuranceCoverageTypeId", True)
        End Set
    End Property
#End Region
#Region " Serialization Methods "
    ''' <summary>
    ''' Runs before writing. Turning a null, empty or whitespace number into Nothing lets
    ''' EmitDefaultValue:=False drop the member from the output.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_CompanyPolicyNumber) Then m_CompanyPolicyNumber = Nothing
    End Sub
    ''' <summary>
    ''' Runs after writing and restores String.Empty, so the live object does not keep the Nothing
    ''' set by OnSerializingMethod. Original whitespace is not restored.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_CompanyPolicyNumber Is Nothing Then m_CompanyPolicyNumber = String.Empty
    End Sub
    ''' <summary>
    ''' Serializers such as DataContractSerializer do not run the constructor, and an omitted member
    ''' leaves the field Nothing. This puts back the String.Empty that New would have set.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_CompanyPolicyNumber Is Nothing Then m_CompanyPolicyNumber = String.Empty
    End Sub
#End Region
End Class
End Namespace
