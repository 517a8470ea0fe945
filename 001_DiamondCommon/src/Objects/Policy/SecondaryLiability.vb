' Represents a secondary liability entry at a policy location, mapped to the SecondaryLiability
' table keyed by policy_id, policyimage_num, location_num and secondaryliability_num, and
' published as a data contract. It implements the package-unit interface by mapping UnitNum,
' DisplayNum, PackagePartNum and PackageUnitNum onto its own columns. It also reports the property
' and column names of its unit number as plain strings, so code working through the interface can
' find that field by name. An attached Address is stored through a separate link table rather than
' a column, and is registered as a child so base-class child handling reaches it. Calc is nulled
' when blank during serialization and restored to an empty string afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "SecondaryLiability", "", New String() {"policy_id", "policyimage_num", "location_num", "secondaryliability_num"})>
    Public Class SecondaryLiability
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackageUnitNum
#Region " Public Methods "
        Public Sub New()
            MyBase.New()

        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Marked NonSerialized, so a deserialized object starts with Nothing here and the Children
        ''' getter rebuilds the collection on first access.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of SecondaryLiability)

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance. The collection wraps the base class's children and adds
                ' Address with a getter and a setter lambda, so code that walks Children can read
                ' and replace the address without knowing this type. The getter lambda goes
                ' through the Address property and therefore creates an address if none exists.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of SecondaryLiability)(MyBase.Children)
                    m_Children.Add(Of Objects.Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region
#Region " Data Properties "

        <DataField("location_num"), _
        DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As Integer

        Public Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Exposed publicly as UnitNum, but the DataMember name, the name given to SetFieldValue
        ''' and the value of ParentUnitNumPropertyName are all SecondaryLiabilityNumber; these
        ''' strings have to stay identical.
        ''' </summary>
        <DataField("secondaryliability_num"), _
        DataMember(Name:="SecondaryLiabilityNumber", EmitDefaultValue:=False)> _
        Protected m_SecondaryLiabilityNumber As IdValue

        Public Property UnitNum() As IdValue Implements Common.Objects.Interfaces.IPDetObjWithPackageUnitNum.UnitNum
            Get
                ' Lazily created so the unit number is never Nothing to callers, even on a new
                ' object that has not been assigned one.
                If m_SecondaryLiabilityNumber Is Nothing Then m_SecondaryLiabilityNumber = New IdValue
                Return m_SecondaryLiabilityNumber
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_SecondaryLiabilityNumber, value, "SecondaryLiabilityNumber", True)
            End Set
        End Property

        <DataField("secondaryliability_display_num"), _
        DataMember(Name:="SecondaryLiabilityDisplayNumber", EmitDefaultValue:=False)> _
        Protected m_SecondaryLiabilityDisplayNumber As Integer

        ''' <summary>
        ''' Kept in its own secondaryliability_display_num column, separate from the key number
        ''' returned by UnitNum.
        ''' </summary>
        Public Property DisplayNum() As Integer Implements Common.Objects.Interfaces.IPDetObjWithPackageUnitNum.DisplayNum
            Get
                Return m_SecondaryLiabilityDisplayNumber
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SecondaryLiabilityDisplayNumber, value, "SecondaryLiabilityDisplayNumber", True)
            End Set
        End Property

        <DataField("packagepart_num"), _
        DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        Public Property PackagePartNum() As Integer Implements Common.Objects.Interfaces.IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        <DataField("package_unit_num"), _
        DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue

        Public Property PackageUnitNum() As IdValue Implements Common.Objects.Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy creation as UnitNum, so the package unit number is never returned as
                ' Nothing.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        <DataField("numberoffamilies_id"), _
        DataMember(Name:="NumberOfFamiliesId", EmitDefaultValue:=False)> _
        Protected m_NumberOfFamiliesId As Integer

        Public Property NumberOfFamiliesId() As Integer
            Get
                Return m_NumberOfFamiliesId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfFamiliesId, value, "NumberOfFamiliesId", True)
            End Set
        End Property

        <DataField("number_of_employees"), _
        DataMember(Name:="NumberOfEmployees", EmitDefaultValue:=False)> _
        Protected m_NumberOfEmployees As Integer

        Public Property NumberOfEmployees() As Integer
            Get
                Return m_NumberOfEmployees
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfEmployees, value, "NumberOfEmployees", True)
            End Set
        End Property

        <DataField("joint_ownership"), _
        DataMember(Name:="JointOwnership", EmitDefaultValue:=False)> _
        Protected m_JointOwnership As Boolean

        Public Property JointOwnership() As Boolean
            Get
                Return m_JointOwnership
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_JointOwnership, value, "JointOwnership", True)
            End Set
        End Property

        <DataField("coverage_e"), _
        DataMember(Name:="CoverageE", EmitDefaultValue:=False)> _
        Protected m_CoverageE As Decimal

        Public Property CoverageE() As Decimal
            Get
                Return m_CoverageE
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CoverageE, value, "CoverageE", True)
            End Set
        End Property

        <DataField("coverage_f"), _
        DataMember(Name:="CoverageF", EmitDefaultValue:=False)> _
        Protected m_CoverageF As Decimal

        Public Property CoverageF() As Decimal
            Get
                Return m_CoverageF
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CoverageF, value, "CoverageF", True)
            End Set
        End Property

        <DataField("premium"), _
        DataMember(Name:="Premium", EmitDefaultValue:=False)> _
        Protected m_Premium As Decimal

        Public Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Premium, value, "Premium", True)
            End Set
        End Property

        <DataField("premium_annual"), _
        DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_PremiumAnnual As Decimal

        Public Property PremiumAnnual() As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumAnnual, value, "PremiumAnnual", True)
            End Set
        End Property

        <DataField("premium_guaranteed_rate_period"), _
        DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        Protected m_PremiumGuaranteedRatePeriod As Decimal

        Public Property PremiumGuaranteedRatePeriod() As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        <DataField("calc"), _
        DataMember(Name:="Calc", EmitDefaultValue:=False)> _
        Protected m_Calc As String

        Public Property Calc() As String
            Get
                Return m_Calc
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Calc, value, "Calc", True)
            End Set
        End Property

        ''' <summary>
        ''' Carries a DataMember but no DataField, so the address is not a column of this table; the
        ''' LinkTable attribute on the property describes how it is joined.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Objects.Address

        ''' <summary>
        ''' The link row is keyed by this table's four key columns plus address_id, and the second
        ''' array names the further columns carried on the link row.
        ''' </summary>
        <LinkTable("SecondaryLiabilityAddressLink", New String() {"policy_id", "policyimage_num", "location_num", "secondaryliability_num", "address_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
        Public Property Address() As Objects.Address
            Get
                ' A placeholder address is created on first read and its change state reset, so
                ' merely reading Address does not leave a new, untouched address marked as
                ' changed.
                If m_Address Is Nothing Then
                    m_Address = New Objects.Address
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(ByVal value As Objects.Address)
                ' Unlike the other setters in this class, this passes False as the last argument
                ' to SetFieldValue.
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property

        ''' <summary>
        ''' Blank or whitespace Calc is nulled so that EmitDefaultValue:=False omits it. For
        ''' example, " " is written as absent and is left as String.Empty in memory afterwards.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing

        End Sub

        ''' <summary>
        ''' Restores the in-memory value after writing. The constructor does not initialize m_Calc,
        ''' so a new object's Calc is Nothing until the object has been serialized or deserialized,
        ''' when these callbacks turn it into String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_Calc Is Nothing Then m_Calc = String.Empty

        End Sub

        ''' <summary>
        ''' Calc missing from the input is left Nothing by deserialization and is replaced with
        ''' String.Empty here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_Calc Is Nothing Then m_Calc = String.Empty

        End Sub

#End Region

#Region "IUnitNum implementation"

        ''' <summary>
        ''' Returns the name used for m_SecondaryLiabilityNumber in SetFieldValue and as its
        ''' DataMember name, not the public property name UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Common.Objects.Interfaces.IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "SecondaryLiabilityNumber"
        End Function

        ''' <summary>
        ''' Matches the DataField column of m_SecondaryLiabilityNumber, which is also the last key
        ''' column in the DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Common.Objects.Interfaces.IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            Return "secondaryliability_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#End Region

    End Class
End Namespace
