' Maps one row of the AdditionalInsured table, keyed by policy, image and additional insured
' number, onto a data contract object. Its coverage is held through a link table rather than a
' column. Every setter hands the backing field, the new value and its DataMember name to the
' inherited SetFieldValue. Children exposes the coverage to the base class's child handling. Three
' serialization callbacks turn blank strings into Nothing only while the object is being written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.ComponentModel
Namespace Objects.Policy
<Serializable()>
<KnownType(GetType(Coverage))>
<KnownType(GetType(Name))>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "AdditionalInsured", "", New String() {"policy_id", "policyimage_num", "additionalinsured_num"})>
<Entity("AdditionalInsuredNameLink", "AdditionalInsuredAddressLink", "AdditionalInsuredPhoneLink", "AdditionalInsuredEmailLink", False, True, True, True, False)>
Partial Public Class AdditionalInsured
    Inherits InsPolicyEntity
	Implements IPDetObjWithCoverage, IPDetObjWithDisplayNum


    <DataField("additionalinsured_num")>
    <DataMember(Name:="AdditionalInsuredNum", EmitDefaultValue:=False)>
	Protected m_AdditionalInsuredNum As IdValue
	''' <summary>
	''' Exposes the additionalinsured_num key under the interface name UnitNum. The getter creates
	''' an empty IdValue on first read, so callers never get Nothing. The setter names the field by
	''' its DataMember name, which ParentUnitNumPropertyName also returns.
	''' </summary>
	Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_AdditionalInsuredNum Is Nothing Then m_AdditionalInsuredNum = New IdValue

            Return m_AdditionalInsuredNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(Of IdValue)(m_AdditionalInsuredNum, value, "AdditionalInsuredNum", True)
        End Set
    End Property

    <DataField("additionalinsuredtype_id")>
    <DataMember(Name:="AdditionalInsuredTypeId", EmitDefaultValue:=False)>
    Protected m_AdditionalInsuredTypeId As Integer
    Public Property AdditionalInsuredTypeId As Integer
        Get
            Return m_AdditionalInsuredTypeId
        End Get
        Set(ByVal value As Integer)
            ' SetFieldValue is reached only when the id actually changes, so assigning the current
            ' value does nothing.
            If value <> m_AdditionalInsuredTypeId Then
                SetFieldValue(Of Integer)(m_AdditionalInsuredTypeId, value, "AdditionalInsuredTypeId", True)
            End If
        End Set
    End Property

    <DataField("extentoffinancialcontrol")>
    <DataMember(Name:="ExtentOfFinancialControl", EmitDefaultValue:=False)>
    Protected m_ExtentOfFinancialControl As String = String.Empty
    Public Property ExtentOfFinancialControl As String
        Get
            Return m_ExtentOfFinancialControl
        End Get
        Set(ByVal value As String)
            ' VB string comparison treats Nothing as equal to an empty string, so assigning ""
            ' while the field is Nothing would fail the first test. The Nothing check forces the
            ' call in that case, so the field gets a real value.
            If value <> m_ExtentOfFinancialControl OrElse m_ExtentOfFinancialControl Is Nothing Then
                SetFieldValue(Of String)(m_ExtentOfFinancialControl, value, "ExtentOfFinancialControl", True)
            End If
        End Set
    End Property

	<DataField("dscr")>
	<DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty
	Public Property Description As String
		Get
			Return m_Description
		End Get
		Set(value As String)
			' Unlike ExtentOfFinancialControl, this setter has no comparison guard, so every
			' assignment goes to SetFieldValue, even one with an unchanged value.
			SetFieldValue(Of String)(m_Description, value, "Description", True)
		End Set
	End Property

	<DataField("additionalinsured_display_num")>
	<DataMember(Name:="AdditionalInsuredDisplayNum", EmitDefaultValue:=False)>
	Protected m_AdditionalInsuredDisplayNum As Integer
	Public Overridable Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
		Get
			Return m_AdditionalInsuredDisplayNum
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(Of Integer)(m_AdditionalInsuredDisplayNum, value, "AdditionalInsuredDisplayNum", True)
		End Set
	End Property

	<DataField("package_unit_num")>
	<DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
	Protected m_PackageUnitNum As IdValue
	Public Property PackageUnitNum As IdValue
		Get
			' Created on first read like UnitNum, so reading PackageUnitNum never yields Nothing.
			If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue

			Return m_PackageUnitNum
		End Get
		Set(ByVal value As IdValue)
			SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
		End Set
	End Property

    ''' <summary>
    ''' Has no DataField. The coverage is stored through the AdditionalInsuredCoverageLink table
    ''' declared on the property, whose key adds coverage_num to this row's key.
    ''' </summary>
    <DataMember(Name:="Coverage", EmitDefaultValue:=False)>
    Protected m_Coverage As Coverage
    <LinkTable("AdditionalInsuredCoverageLink", New String() {"policy_id", "policyimage_num", "coverage_num", "additionalinsured_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
    Public Property Coverage As Coverage Implements IPDetObjWithCoverage.Coverage
        Get
            Return m_Coverage
        End Get
        Set(ByVal value As Coverage)
            ' The last argument is False here, while every column-backed setter in this class
            ' passes True.
            SetFieldValue(Of Coverage)(m_Coverage, value, "Coverage", False)
        End Set
    End Property
	Public ReadOnly Property CoverageCodeId As Integer Implements IPDetObjWithCoverage.CoverageCodeId
		Get
			' With no coverage attached the code id is 0, so a newly created insured reports 0
			' until Coverage is set.
			If Coverage IsNot Nothing Then
				Return Coverage.CoverageCodeId
			End If
			Return 0
		End Get
	End Property

    ''' <summary>
    ''' Not a DataMember and excluded from binary serialization, so after deserialization it is
    ''' Nothing and is rebuilt on the next read of Children.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of AdditionalInsured)
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' Built once per instance on top of the base children, then registers Coverage
                ' with a getter and a setter lambda so child processing reads and replaces it
                ' through the property.
                m_Children = New Children(Of AdditionalInsured)(MyBase.Children)
                m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
            End If

            Return m_Children
        End Get
    End Property

    ''' <summary>
    ''' Must match the DataMember name on m_AdditionalInsuredNum, just as ParentUnitNumFieldName
    ''' must match its DataField column.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "AdditionalInsuredNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "additionalinsured_num"
    End Function

    ''' <summary>
    ''' Does nothing with parentDatas; no parent numbers are copied onto this object.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        ' Blank or whitespace-only text becomes Nothing, so EmitDefaultValue:=False leaves it out
        ' of the output; for example, "  " is dropped rather than written.
        If String.IsNullOrWhiteSpace(m_ExtentOfFinancialControl) = True Then m_ExtentOfFinancialControl = Nothing

        If String.IsNullOrWhiteSpace(m_Description) = True Then m_Description = Nothing
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        ' Restores String.Empty after writing, so a whitespace-only value such as "  " comes back
        ' as an empty string, not its original text.
        If m_ExtentOfFinancialControl Is Nothing Then m_ExtentOfFinancialControl = String.Empty

        If m_Description Is Nothing Then m_Description = String.Empty
	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        ' Members omitted on write arrive as Nothing; this restores the empty-string default that
        ' the field initializers give new objects.
        If m_ExtentOfFinancialControl Is Nothing Then m_ExtentOfFinancialControl = String.Empty

        If m_Description Is Nothing Then m_Description = String.Empty
	End Sub

End Class
End Namespace
