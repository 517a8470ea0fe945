' Defines reference records that each extend GenericVersionObject with one or more typed columns
' copied from a database row. Every class has the same shape: a parameterless constructor, DataRow
' and DataRowView constructors that only forward to the base, a protected
' LoadObjectSpecificFromDataRow override that copies fixed lowercase column names into private
' fields, and properties over those fields. Only the private fields carry DataMember attributes,
' under the property names, so a data contract serializer moves the field values while the
' properties stay out of the contract. Integer, date and Boolean columns go through converters
' that throw on DBNull. Text read with ToString turns DBNull into an empty string, while text read
' with CStr throws.
Option Explicit On
Option Strict On

Imports Diamond.Common.Objects
Imports System.Xml.Serialization
Imports Newtonsoft.Json
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SupportData

Namespace VersionData

#Region "IncreaseVacantPremiumType"
    ''' <summary>
    ''' Adds one integer key to the base record; all the classes in this namespace share one data
    ''' contract namespace, so each contract is told apart only by its class name.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class IncreaseVacantPremiumType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The DataMember name is the property name, not the field name, so the serialized member
        ''' reads IncreaseVacantPremiumTypeId and renaming the field would not change the contract.
        ''' </summary>
        <DataMember(Name:="IncreaseVacantPremiumTypeId")> Private m_IncreaseVacantPremiumTypeId As Integer

        ''' <summary>
        ''' An empty body still runs the base's parameterless constructor implicitly, and the key
        ''' stays 0 until a setter or a deserializer assigns it.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Hands the view to the base constructor; nothing in this body reads a column.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Forwards the row to the base; the only code here that fills this class's field is the
        ''' load override below.
        ''' </summary>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' CInt throws InvalidCastException when increasevacantpremiumtype_id is DBNull, and the
        ''' row indexer throws ArgumentException when the column is missing. A Double of 2.5 becomes
        ''' 2 and 3.5 becomes 4, because CInt rounds halves to the even number.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.IncreaseVacantPremiumTypeId = CInt(dr("increasevacantpremiumtype_id"))
        End Sub

        ''' <summary>
        ''' Having no access modifier, this property is Public, as every property in a Visual Basic
        ''' class is by default.
        ''' </summary>
        Property IncreaseVacantPremiumTypeId() As Integer
            Get
                Return m_IncreaseVacantPremiumTypeId
            End Get
            Set(ByVal Value As Integer)
                m_IncreaseVacantPremiumTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "IndemnityOptionType"
    ''' <summary>
    ''' Same single-key shape as the class above, keyed by the indemnityoptiontype_id column.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class IndemnityOptionType
        Inherits GenericVersionObject

        <DataMember(Name:="IndemnityOptionTypeId")> Private m_IndemnityOptionTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' If the column is an Int64 holding a value above Integer.MaxValue, CInt throws
        ''' OverflowException, so the key must fit in 32 bits.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.IndemnityOptionTypeId = CInt(dr("indemnityoptiontype_id"))
        End Sub

        Property IndemnityOptionTypeId() As Integer
            Get
                Return m_IndemnityOptionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_IndemnityOptionTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "InflationGuardType"
    ''' <summary>
    ''' Another single-key record whose value comes from inflationguardtype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InflationGuardType
        Inherits GenericVersionObject

        <DataMember(Name:="InflationGuardTypeId")> Private m_InflationGuardTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The column name is a literal string, so the query that builds the row must return a
        ''' column of exactly this name.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InflationGuardTypeId = CInt(dr("inflationguardtype_id"))
        End Sub

        Property InflationGuardTypeId() As Integer
            Get
                Return m_InflationGuardTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InflationGuardTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "InlandMarineType"
    ''' <summary>
    ''' Carries two required integers, its own key and CoverageCodeId, both filled from the same
    ''' row.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InlandMarineType
        Inherits GenericVersionObject

        <DataMember(Name:="InlandMarineTypeId")> Private m_InlandMarineTypeId As Integer
        ''' <summary>
        ''' A serialized stream that lacks this member deserializes with CoverageCodeId left at 0.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The key is assigned before the coverage code. If coveragecode_id is DBNull, the second
        ''' CInt throws after InlandMarineTypeId is already set, leaving a partly filled object for
        ''' any caller that catches the exception.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InlandMarineTypeId = CInt(dr("inlandmarinetype_id"))
            Me.CoverageCodeId = CInt(dr("coveragecode_id"))
        End Sub

        Property InlandMarineTypeId() As Integer
            Get
                Return m_InlandMarineTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InlandMarineTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' A plain store with no range check; a negative or zero id is accepted as given.
        ''' </summary>
        Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeId = Value
            End Set
        End Property

    End Class

#End Region

#Region "InspectionFeeType"
    ''' <summary>
    ''' Single-key record read from inspectionfeetype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InspectionFeeType
        Inherits GenericVersionObject

        <DataMember(Name:="InspectionFeeTypeId")> Private m_InspectionFeeTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The same DBNull and overflow rules as the other CInt reads apply to this one column.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InspectionFeeTypeId = CInt(dr("inspectionfeetype_id"))
        End Sub

        Property InspectionFeeTypeId() As Integer
            Get
                Return m_InspectionFeeTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InspectionFeeTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "InsuranceLapsedType"
    ''' <summary>
    ''' Single-key record whose column name departs from the property name's pattern.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InsuranceLapsedType
        Inherits GenericVersionObject

        <DataMember(Name:="InsuranceLapsedTypeId")> Private m_InsuranceLapsedTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The column is insurancelapsed_id, not a name ending in type_id like the property. Any
        ''' query that feeds this class must supply that exact column name.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InsuranceLapsedTypeId = CInt(dr("insurancelapsed_id"))
        End Sub

        Property InsuranceLapsedTypeId() As Integer
            Get
                Return m_InsuranceLapsedTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InsuranceLapsedTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "InsuranceRiskServicesInspectionType"
    ''' <summary>
    ''' Adds a text OrderingCode to the integer key.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InsuranceRiskServicesInspectionType
        Inherits GenericVersionObject

        <DataMember(Name:="InsuranceRiskServicesInspectionTypeId")> Private m_InsuranceRiskServicesInspectionTypeId As Integer
        ''' <summary>
        ''' On a default-constructed instance this stays Nothing rather than an empty string,
        ''' because nothing assigns it until a row load or a deserializer does.
        ''' </summary>
        <DataMember(Name:="OrderingCode")> Private m_OrderingCode As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InsuranceRiskServicesInspectionTypeId = CInt(dr("insuranceriskservicesinspectiontype_id"))
            ' CStr throws InvalidCastException on DBNull, so a null ordering_code stops the load
            ' instead of giving an empty string as the ToString reads do. A numeric value such as
            ' 12 becomes the text 12.
            Me.OrderingCode = CStr(dr("ordering_code"))
        End Sub

        Property InsuranceRiskServicesInspectionTypeId() As Integer
            Get
                Return m_InsuranceRiskServicesInspectionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InsuranceRiskServicesInspectionTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Setting Nothing is allowed and is kept as given; no trimming or validation happens here.
        ''' </summary>
        Public Property OrderingCode() As String
            Get
                Return m_OrderingCode
            End Get
            Set(ByVal Value As String)
                m_OrderingCode = Value
            End Set
        End Property
    End Class
#End Region

#Region "InsuranceScoreType"
    ''' <summary>
    ''' Single-key record loaded from insurancescoretype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InsuranceScoreType
        Inherits GenericVersionObject

        <DataMember(Name:="InsuranceScoreTypeId")> Private m_InsuranceScoreTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A DBNull in this column throws before any field of this class is set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InsuranceScoreTypeId = CInt(dr("insurancescoretype_id"))
        End Sub

        Property InsuranceScoreTypeId() As Integer
            Get
                Return m_InsuranceScoreTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InsuranceScoreTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "InsuranceScoreCreditType"
    ''' <summary>
    ''' Single-key record loaded from insurancescorecredittype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InsuranceScoreCreditType
        Inherits GenericVersionObject

        <DataMember(Name:="InsuranceScoreCreditTypeId")> Private m_InsuranceScoreCreditTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' If the column is typed as a string, CInt parses it as a number: "7" becomes 7, and
        ''' non-numeric text throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InsuranceScoreCreditTypeId = CInt(dr("insurancescorecredittype_id"))
        End Sub

        Property InsuranceScoreCreditTypeId() As Integer
            Get
                Return m_InsuranceScoreCreditTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InsuranceScoreCreditTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "InsuredIsType"
    ''' <summary>
    ''' Single-key record loaded from insuredistype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InsuredIsType
        Inherits GenericVersionObject

        <DataMember(Name:="InsuredIsTypeId")> Private m_InsuredIsTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Decimal values are converted with the same half-to-even rounding as Doubles, so 4.5
        ''' becomes 4.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InsuredIsTypeId = CInt(dr("insuredistype_id"))
        End Sub

        Property InsuredIsTypeId() As Integer
            Get
                Return m_InsuredIsTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InsuredIsTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "InterfaceXslMaps"
    ''' <summary>
    ''' The widest record here holds a key, a description, a map date, three large text bodies, two
    ''' interface codes, an interface type id and an active flag. Every field is a DataMember, so
    ''' all the text bodies travel with each serialized instance.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class InterfaceXslMaps
        Inherits GenericVersionObject

        <DataMember(Name:="InterfaceXslMapsId")> Private m_InterfaceXslMapsId As Integer
        <DataMember(Name:="XslDescription")> Private m_XslDescription As String
        ''' <summary>
        ''' A Date field starts at Date.MinValue, which is what a default-constructed instance
        ''' reports until a row load or a setter replaces it.
        ''' </summary>
        <DataMember(Name:="MapDate")> Private m_MapDate As Date
        <DataMember(Name:="CompiledXsl")> Private m_CompiledXsl As String
        <DataMember(Name:="FullMap")> Private m_FullMap As String
        <DataMember(Name:="FullXsl")> Private m_FullXsl As String
        <DataMember(Name:="InterfaceCode")> Private m_InterfaceCode As String
        <DataMember(Name:="InterfaceSubCode")> Private m_InterfaceSubCode As String
        <DataMember(Name:="InterfaceTypeId")> Private m_InterfaceTypeId As Integer
        ''' <summary>
        ''' Starts as False on a default-constructed instance, so an unloaded map reads as inactive.
        ''' </summary>
        <DataMember(Name:="Active")> Private m_Active As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The text columns use ToString, so after a row load those properties hold an empty
        ''' string, never Nothing, even for DBNull. The key, type id, date and flag use converters
        ''' that throw on DBNull, and each assignment happens in order, so a failure leaves the
        ''' earlier properties set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.InterfaceXslMapsId = CInt(dr("interfacexslmaps_id"))
            ' The column is named xsl_dscr while the property is XslDescription; only this line
            ' ties the two names together.
            Me.XslDescription = dr("xsl_dscr").ToString
            ' Convert.ToDateTime passes a DateTime value through unchanged, parses a string with
            ' the current culture's formats, and throws InvalidCastException on DBNull.
            Me.MapDate = Convert.ToDateTime(dr("map_date"))
            Me.CompiledXsl = dr("compiled_xsl").ToString
            Me.FullMap = dr("full_map").ToString
            Me.FullXsl = dr("full_xsl").ToString
            Me.InterfaceCode = dr("interfacecode").ToString
            Me.InterfaceSubCode = dr("interfacesubcode").ToString
            ' Read near the end, so a bad interfacetype_id throws after every text property has
            ' already been filled.
            Me.InterfaceTypeId = CInt(dr("interfacetype_id"))
            ' CBool turns a numeric 0 into False and any other number, such as 1 or -1, into True.
            ' A string must read True, False or a number, and DBNull throws.
            Me.Active = CBool(dr("active"))
        End Sub

        Public Property InterfaceXslMapsId() As Integer
            Get
                Return m_InterfaceXslMapsId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceXslMapsId = Value
            End Set
        End Property

        Public Property XslDescription() As String
            Get
                Return m_XslDescription
            End Get
            Set(ByVal Value As String)
                m_XslDescription = Value
            End Set
        End Property

        ''' <summary>
        ''' No conversion happens here; values set directly keep whatever Kind and time part the
        ''' caller gives them.
        ''' </summary>
        Public Property MapDate() As Date
            Get
                Return m_MapDate
            End Get
            Set(ByVal Value As Date)
                m_MapDate = Value
            End Set
        End Property

        Public Property CompiledXsl() As String
            Get
                Return m_CompiledXsl
            End Get
            Set(ByVal Value As String)
                m_CompiledXsl = Value
            End Set
        End Property

        Public Property FullMap() As String
            Get
                Return m_FullMap
            End Get
            Set(ByVal Value As String)
                m_FullMap = Value
            End Set
        End Property

        Public Property FullXsl() As String
            Get
                Return m_FullXsl
            End Get
            Set(ByVal Value As String)
                m_FullXsl = Value
            End Set
        End Property

        Public Property InterfaceCode() As String
            Get
                Return m_InterfaceCode
            End Get
            Set(ByVal Value As String)
                m_InterfaceCode = Value
            End Set
        End Property

        Public Property InterfaceSubCode() As String
            Get
                Return m_InterfaceSubCode
            End Get
            Set(ByVal Value As String)
                m_InterfaceSubCode = Value
            End Set
        End Property

        Public Property InterfaceTypeId() As Integer
            Get
                Return m_InterfaceTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag with no side effects; nothing in this class filters on it.
        ''' </summary>
        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal Value As Boolean)
                m_Active = Value
            End Set
        End Property

    End Class
#End Region

#Region "IssueException"
    ''' <summary>
    ''' Single-key record loaded from issueexception_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class IssueException
        Inherits GenericVersionObject

        <DataMember(Name:="IssueExceptionId")> Private m_IssueExceptionId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Only the key is read; any other columns in the row are left to the base class or ignored
        ''' here.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.IssueExceptionId = CInt(dr("issueexception_id"))
        End Sub

        Property IssueExceptionId() As Integer
            Get
                Return m_IssueExceptionId
            End Get
            Set(ByVal Value As Integer)
                m_IssueExceptionId = Value
            End Set
        End Property
    End Class

#End Region

#Region "IssueStatus"
    ''' <summary>
    ''' Single-key record loaded from issuestatus_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class IssueStatus
        Inherits GenericVersionObject

        <DataMember(Name:="IssueStatusId")> Private m_IssueStatusId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The same conversion rules as the other integer keys apply, with DBNull and out-of-range
        ''' values throwing.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.IssueStatusId = CInt(dr("issuestatus_id"))
        End Sub

        Property IssueStatusId() As Integer
            Get
                Return m_IssueStatusId
            End Get
            Set(ByVal Value As Integer)
                m_IssueStatusId = Value
            End Set
        End Property
    End Class
#End Region

#Region "KeroseneHeaterType"
    ''' <summary>
    ''' Single-key record loaded from keroseneheatertype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class KeroseneHeaterType
        Inherits GenericVersionObject

        <DataMember(Name:="KeroseneHeaterTypeId")> Private m_KeroseneHeaterTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.KeroseneHeaterTypeId = CInt(dr("keroseneheatertype_id"))
        End Sub

        Property KeroseneHeaterTypeId() As Integer
            Get
                Return m_KeroseneHeaterTypeId
            End Get
            Set(ByVal Value As Integer)
                m_KeroseneHeaterTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LengthType"
    ''' <summary>
    ''' Single-key record loaded from lengthtype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LengthType
        Inherits GenericVersionObject

        <DataMember(Name:="LengthTypeId")> Private m_LengthTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A string column value of " 5 " still parses to 5, because CInt ignores surrounding
        ''' spaces.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LengthTypeId = CInt(dr("lengthtype_id"))
        End Sub

        Property LengthTypeId() As Integer
            Get
                Return m_LengthTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LengthTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LessorsLiabilityType"
    ''' <summary>
    ''' Single-key record loaded from lessorsliabilitytype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LessorsLiabilityType
        Inherits GenericVersionObject

        <DataMember(Name:="LessorsLiabilityTypeId")> Private m_LessorsLiabilityTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LessorsLiabilityTypeId = CInt(dr("lessorsliabilitytype_id"))
        End Sub

        Property LessorsLiabilityTypeId() As Integer
            Get
                Return m_LessorsLiabilityTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LessorsLiabilityTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LiabilityDetailGroupType"
    ''' <summary>
    ''' Pairs its own key with a category id. The category field uses the same DataMember name as in
    ''' LiabilityDetailOptionType, so both serialize that id under one member name.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LiabilityDetailGroupType
        Inherits GenericVersionObject

        <DataMember(Name:="LiabilityDetailGroupTypeId")> Private m_LiabilityDetailGroupTypeId As Integer
        <DataMember(Name:="LiabilityDetailCategoryTypeId")> Private m_LiabilityDetailCategoryTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Both columns are required. The group key is assigned first, so a DBNull category id
        ''' throws after the key is stored.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LiabilityDetailGroupTypeId = CInt(dr("liabilitydetailgrouptype_id"))
            Me.LiabilityDetailCategoryTypeId = CInt(dr("liabilitydetailcategorytype_id"))
        End Sub

        Property LiabilityDetailGroupTypeId() As Integer
            Get
                Return m_LiabilityDetailGroupTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityDetailGroupTypeId = Value
            End Set
        End Property

        Property LiabilityDetailCategoryTypeId() As Integer
            Get
                Return m_LiabilityDetailCategoryTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityDetailCategoryTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LiabilityDetailOptionType"
    ''' <summary>
    ''' Holds three integer ids: its own key plus the group and category ids, which reuse the member
    ''' names of LiabilityDetailGroupType.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LiabilityDetailOptionType
        Inherits GenericVersionObject

        <DataMember(Name:="LiabilityDetailOptionTypeId")> Private m_LiabilityDetailOptionTypeId As Integer
        <DataMember(Name:="LiabilityDetailCategoryTypeId")> Private m_LiabilityDetailCategoryTypeId As Integer
        ''' <summary>
        ''' Declared after the category field but read before it in the loader below; the order of
        ''' fields has no effect on which column fills which field.
        ''' </summary>
        <DataMember(Name:="LiabilityDetailGroupTypeId")> Private m_LiabilityDetailGroupTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The group id is read before the category id. Each setter only stores its value, so the
        ''' order changes nothing when all columns are valid. When one column fails, only the
        ''' assignments before it have taken effect.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LiabilityDetailOptionTypeId = CInt(dr("liabilitydetailoptiontype_id"))
            Me.LiabilityDetailGroupTypeId = CInt(dr("liabilitydetailgrouptype_id"))
            Me.LiabilityDetailCategoryTypeId = CInt(dr("liabilitydetailcategorytype_id"))
        End Sub

        Property LiabilityDetailOptionTypeId() As Integer
            Get
                Return m_LiabilityDetailOptionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityDetailOptionTypeId = Value
            End Set
        End Property

        Property LiabilityDetailCategoryTypeId() As Integer
            Get
                Return m_LiabilityDetailCategoryTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityDetailCategoryTypeId = Value
            End Set
        End Property
        Property LiabilityDetailGroupTypeId() As Integer
            Get
                Return m_LiabilityDetailGroupTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityDetailGroupTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LiabilityLimit"
    ''' <summary>
    ''' Single-key record loaded from liabilitylimit_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LiabilityLimit
        Inherits GenericVersionObject

        <DataMember(Name:="LiabilityLimitId")> Private m_LiabilityLimitId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' This class keeps only the id; any other columns in the row are not read by this
        ''' override.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LiabilityLimitId = CInt(dr("liabilitylimit_id"))
        End Sub

        Property LiabilityLimitId() As Integer
            Get
                Return m_LiabilityLimitId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityLimitId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LiabilityOption"
    ''' <summary>
    ''' Single-key record loaded from liabilityoption_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LiabilityOption
        Inherits GenericVersionObject

        <DataMember(Name:="LiabilityOptionId")> Private m_LiabilityOptionId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LiabilityOptionId = CInt(dr("liabilityoption_id"))
        End Sub

        Property LiabilityOptionId() As Integer
            Get
                Return m_LiabilityOptionId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityOptionId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LiabilitySurchargeGroup"
    ''' <summary>
    ''' Single-key record loaded from liabilitysurchargegroup_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LiabilitySurchargeGroup
        Inherits GenericVersionObject

        <DataMember(Name:="LiabilitySurchargeGroupId")> Private m_LiabilitySurchargeGroupId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A Boolean-typed column would convert too, True to -1 and False to 0, so the column type
        ''' is not checked beyond what CInt accepts.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LiabilitySurchargeGroupId = CInt(dr("liabilitysurchargegroup_id"))
        End Sub

        Property LiabilitySurchargeGroupId() As Integer
            Get
                Return m_LiabilitySurchargeGroupId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilitySurchargeGroupId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LiabilityType"
    ''' <summary>
    ''' Single-key record loaded from liabilitytype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LiabilityType
        Inherits GenericVersionObject

        <DataMember(Name:="LiabilityTypeId")> Private m_LiabilityTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LiabilityTypeId = CInt(dr("liabilitytype_id"))
        End Sub

        Property LiabilityTypeId() As Integer
            Get
                Return m_LiabilityTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LiabilityTypeId = Value
            End Set
        End Property
    End Class
#End Region

#Region "LicenseStatus"
    ''' <summary>
    ''' Adds an optional text code to the key, and loads from tables whether or not they include the
    ''' acord_code column.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LicenseStatus
        Inherits GenericVersionObject

        <DataMember(Name:="LicenseStatusId")> Private m_LicenseStatusId As Integer
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The optional code is handled first so that its absence never raises. The key read that
        ''' follows stays mandatory.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ' The check looks at the table's schema, not at the row's value. A column that is
            ' present but holds DBNull still goes through ToString and gives an empty string, so
            ' after a load AcordCode is empty in both the absent and the null cases, and Nothing
            ' only on an unloaded instance.
            If dr.Table.Columns.Contains("acord_code") Then
                Me.AcordCode = dr("acord_code").ToString
            Else
                Me.AcordCode = String.Empty
            End If

            ' Read after the optional code, so if this conversion throws, AcordCode has already
            ' been assigned.
            Me.LicenseStatusId = CInt(dr("licensestatus_id"))
        End Sub

        Property LicenseStatusId() As Integer
            Get
                Return m_LicenseStatusId
            End Get
            Set(ByVal Value As Integer)
                m_LicenseStatusId = Value
            End Set
        End Property

        Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal Value As String)
                m_AcordCode = Value
            End Set
        End Property

    End Class
#End Region

#Region "LicenseType"
    ''' <summary>
    ''' Mirrors LicenseStatus, with the same optional acord_code handling and the key read from
    ''' licensetype_id.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LicenseType
        Inherits GenericVersionObject

        <DataMember(Name:="LicenseTypeId")> Private m_LicenseTypeId As Integer
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ' Testing the column collection avoids the ArgumentException that the row indexer
            ' would throw for a column the query did not return.
            If dr.Table.Columns.Contains("acord_code") Then
                Me.AcordCode = dr("acord_code").ToString
            Else
                Me.AcordCode = String.Empty
            End If

            Me.LicenseTypeId = CInt(dr("licensetype_id"))
        End Sub

        Property LicenseTypeId() As Integer
            Get
                Return m_LicenseTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LicenseTypeId = Value
            End Set
        End Property

        Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal Value As String)
                m_AcordCode = Value
            End Set
        End Property

    End Class
#End Region

#Region "LimitType"
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LimitType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Both ids are required integers; there is no optional-column check like the one in the
        ''' license records.
        ''' </summary>
        <DataMember(Name:="LimitTypeId")> Private m_LimitTypeId As Integer
        <DataMember(Name:="CoverageLimitId")> Private m_CoverageLimitId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The key is read before the coverage limit id, so a DBNull in coveragelimit_id leaves
        ''' LimitTypeId set when the exception escapes.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LimitTypeId = CInt(dr("limittype_id"))
            Me.CoverageLimitId = CInt(dr("coveragelimit_id"))
        End Sub

        Property LimitTypeId() As Integer
            Get
                Return m_LimitTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LimitTypeId = Value
            End Set
        End Property

        Property CoverageLimitId() As Integer
            Get
                Return m_CoverageLimitId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageLimitId = Value
            End Set
        End Property

    End Class
#End Region

#Region "LimitedPerilsCategoryType"
    ''' <summary>
    ''' The last single-key record, loaded from limitedperilscategorytype_id in the same way as the
    ''' others.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://objects.example/common/objects/1.0")>
    Public Class LimitedPerilsCategoryType
        Inherits GenericVersionObject

        <DataMember(Name:="LimitedPerilsCategoryTypeId")> Private m_LimitedPerilsCategoryTypeId As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A missing column raises ArgumentException from the row indexer before CInt runs, so the
        ''' error names the lookup rather than the conversion.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.LimitedPerilsCategoryTypeId = CInt(dr("limitedperilscategorytype_id"))
        End Sub

        Property LimitedPerilsCategoryTypeId() As Integer
            Get
                Return m_LimitedPerilsCategoryTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LimitedPerilsCategoryTypeId = Value
            End Set
        End Property
    End Class
#End Region

End Namespace
