' Holds one policy detail record keyed by policy, image, location and its own number. It carries a
' theft coverage flag and premium, a general premium, three pairs of contents limit and premium
' labelled 2nd to 4th unit, and annual and guaranteed-rate premiums. Fields carry both a
' DataMember name and a DataField column name. Properties read the fields directly and write
' through the inherited SetFieldValue. UnitNum and PackageUnitNum create an IdValue on first read.
' Calc is the only string, so the serialization callbacks handle that one field only: blank before
' writing becomes Nothing, and Nothing after writing or reading becomes String.Empty.
#Region "Usings"

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
#End Region

Namespace Objects.Policy


#Region "TheftCoverage"

    ''' <summary>
    ''' The last key column, theftcoverage_num, matches both ParentUnitNumFieldName and the
    ''' DataField on m_TheftCoverageNumber, so these must change together.
    ''' </summary>
    <Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "TheftCoverage", "", "policy_id", "policyimage_num", "location_num", "theftcoverage_num")>
    Public Class TheftCoverage
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum


#Region "Member Variables"

        ''' <summary>
        ''' With EmitDefaultValue False on every member, zero numbers, False flags and Nothing
        ''' references are omitted when serialized and read back as those defaults.
        ''' </summary>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False), DataField("location_num")> _
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' Backs UnitNum. Its DataMember name, TheftCoverageNumber, is what
        ''' ParentUnitNumPropertyName returns and what the UnitNum setter passes to SetFieldValue.
        ''' </summary>
        <DataMember(Name:="TheftCoverageNumber", EmitDefaultValue:=False), DataField("theftcoverage_num")> _
        Protected m_TheftCoverageNumber As IdValue

        <DataMember(Name:="TheftCoverageDisplayNumber", EmitDefaultValue:=False), DataField("theftcoverage_display_num")> _
        Protected m_TheftCoverageDisplayNumber As Integer

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False), DataField("packagepart_num")> _
        Protected m_PackagePartNum As Integer

        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False), DataField("package_unit_num")> _
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' A False value is a type default and is omitted from serialized output. It reads back as
        ''' False, so an absent member and an explicit False cannot be told apart.
        ''' </summary>
        <DataMember(Name:="TheftCoverage", EmitDefaultValue:=False), DataField("theft_coverage")> _
        Protected m_TheftCoverage As Boolean

        <DataMember(Name:="TheftCoveragePremium", EmitDefaultValue:=False), DataField("theft_coverage_premium")> _
        Protected m_TheftCoveragePremium As Decimal

        <DataMember(Name:="Premium", EmitDefaultValue:=False), DataField("premium")> _
        Protected m_Premium As Decimal

        ''' <summary>
        ''' The 2nd, 3rd and 4th unit limits and premiums are six independent fields. Nothing in
        ''' this class adds them into Premium or PremiumAnnual, so totals have to be set by whatever
        ''' code fills these values.
        ''' </summary>
        <DataMember(Name:="ContentsIncreasedLimit2ndUnit", EmitDefaultValue:=False), DataField("contents_increased_limit_2nd_unit")> _
        Protected m_ContentsIncreasedLimit2ndUnit As Decimal

        <DataMember(Name:="Premium2ndUnit", EmitDefaultValue:=False), DataField("premium_2nd_unit")> _
        Protected m_Premium2ndUnit As Decimal

        <DataMember(Name:="ContentsIncreasedLimit3rdUnit", EmitDefaultValue:=False), DataField("contents_increased_limit_3rd_unit")> _
        Protected m_ContentsIncreasedLimit3rdUnit As Decimal

        <DataMember(Name:="Premium3rdUnit", EmitDefaultValue:=False), DataField("premium_3rd_unit")> _
        Protected m_Premium3rdUnit As Decimal

        <DataMember(Name:="ContentsIncreasedLimit4thUnit", EmitDefaultValue:=False), DataField("contents_increased_limit_4th_unit")> _
        Protected m_ContentsIncreasedLimit4thUnit As Decimal

        <DataMember(Name:="Premium4thUnit", EmitDefaultValue:=False), DataField("premium_4th_unit")> _
        Protected m_Premium4thUnit As Decimal

        <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False), DataField("premium_annual")> _
        Protected m_PremiumAnnual As Decimal

        <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False), DataField("premium_guaranteed_rate_period")> _
        Protected m_PremiumGuaranteedRatePeriod As Decimal

        ''' <summary>
        ''' Has no initializer, so Calc is Nothing on a new object until it is set or until a
        ''' serialization callback replaces Nothing with String.Empty.
        ''' </summary>
        <DataMember(Name:="Calc", EmitDefaultValue:=False), DataField("calc")> _
        Protected m_Calc As String


#End Region

        ''' <summary>
        ''' Gives the serialized and SetFieldValue name of the unit-number field, which differs from
        ''' the CLR property name UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "TheftCoverageNumber"
        End Function

        ''' <summary>
        ''' Gives the column name for the same field that ParentUnitNumPropertyName names.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "theftcoverage_num"
        End Function

		Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
			Throw New NotImplementedException()
		End Sub

		''' <summary>
		''' Each setter passes the field, the value, the field's DataMember name and True to
		''' SetFieldValue. Keeping that name equal to the DataMember name is the convention every
		''' property in this class follows.
		''' </summary>
		Public Property LocationNum As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter never returns Nothing. If the number was never set or was omitted on
        ''' deserialization, it stores a new IdValue directly, without going through SetFieldValue.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_TheftCoverageNumber Is Nothing Then m_TheftCoverageNumber = New IdValue
                Return m_TheftCoverageNumber
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_TheftCoverageNumber, Value, "TheftCoverageNumber", True)
            End Set
        End Property

        Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_TheftCoverageDisplayNumber
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_TheftCoverageDisplayNumber, Value, "TheftCoverageDisplayNumber", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Uses the same lazy creation as UnitNum, so readers of the package unit number always get
        ''' an instance.
        ''' </summary>
        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property


        ''' <summary>
        ''' Reads and writes m_TheftCoverage and passes "TheftCoverage" to SetFieldValue. The name
        ''' reported for a change, the serialized member name and the column theft_coverage
        ''' therefore all differ from the property name hpa.
        ''' </summary>
        Public Property hpa As Boolean
            Get
                Return m_TheftCoverage
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_TheftCoverage, Value, "TheftCoverage", True)
            End Set
        End Property


        ''' <summary>
        ''' Stored separately from Premium; this class keeps no relation between the two values.
        ''' </summary>
        Public Property TheftCoveragePremium As Decimal
            Get
                Return m_TheftCoveragePremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_TheftCoveragePremium, Value, "TheftCoveragePremium", True)
            End Set
        End Property


        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Premium, Value, "Premium", True)
            End Set
        End Property

        ''' <summary>
        ''' Each unit's limit has a matching premium property just below it. The pairs follow one
        ''' pattern, so a 5th unit would need a new field, DataMember, DataField and property,
        ''' written the same way.
        ''' </summary>
        Public Property ContentsIncreasedLimit2ndUnit As Decimal
            Get
                Return m_ContentsIncreasedLimit2ndUnit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ContentsIncreasedLimit2ndUnit, Value, "ContentsIncreasedLimit2ndUnit", True)
            End Set
        End Property

        Public Property Premium2ndUnit As Decimal
            Get
                Return m_Premium2ndUnit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Premium2ndUnit, Value, "Premium2ndUnit", True)
            End Set
        End Property

        Public Property ContentsIncreasedLimit3rdUnit As Decimal
            Get
                Return m_ContentsIncreasedLimit3rdUnit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ContentsIncreasedLimit3rdUnit, Value, "ContentsIncreasedLimit3rdUnit", True)
            End Set
        End Property

        Public Property Premium3rdUnit As Decimal
            Get
                Return m_Premium3rdUnit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Premium3rdUnit, Value, "Premium3rdUnit", True)
            End Set
        End Property

        Public Property ContentsIncreasedLimit4thUnit As Decimal
            Get
                Return m_ContentsIncreasedLimit4thUnit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_ContentsIncreasedLimit4thUnit, Value, "ContentsIncreasedLimit4thUnit", True)
            End Set
        End Property

        Public Property Premium4thUnit As Decimal
            Get
                Return m_Premium4thUnit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Premium4thUnit, Value, "Premium4thUnit", True)
            End Set
        End Property

        Public Property PremiumAnnual As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumAnnual, Value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, Value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property


        Public Property Calc As String
            Get
                Return m_Calc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Calc, Value, "Calc", True)
            End Set
        End Property


        ''' <summary>
        ''' Only Calc needs this step. A blank Calc such as "" is not the string default, so it
        ''' would be written; setting it to Nothing lets EmitDefaultValue False omit it.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing

        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so a Calc that was Nothing or blank before
        ''' serialization is "" afterwards.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_Calc Is Nothing Then m_Calc = String.Empty

        End Sub

        ''' <summary>
        ''' An omitted Calc reads back as Nothing, and this turns it into String.Empty.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_Calc Is Nothing Then m_Calc = String.Empty

        End Sub

    End Class

#End Region

End Namespace
