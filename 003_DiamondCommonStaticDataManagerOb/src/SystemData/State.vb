' Maps one state row into a serializable object on GenericSystemObject. It holds the state's names
' and codes, its country, a license age, a set of report and service flags, validation ids,
' SubroPercentage, a time zone id and the NCCI fields. Both row constructors hand the row to the
' base constructor, and the DataRowView form passes its underlying Row. The
' LoadObjectSpecificFromDataRow override sets every property from columns looked up by name. Text
' columns go through ToString, so nulls there load as empty strings, while the integer, flag and
' decimal conversions throw on a null. NCCIReportableText is the only property computed from
' another value instead of read from a column.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class State
    Inherits GenericSystemObject

#Region " Instance Variables "

    ''' <summary>
    ''' Read from state_id and serialized as StateId; TaxCodeCountyFIPS and TaxCodeKYFootnoteType
    ''' also load a StateId from a state_id column.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="StateId")> _
    Private m_StateId As Integer

    <System.Runtime.Serialization.DataMember(Name:="State")> _
    Private m_State As String

    <System.Runtime.Serialization.DataMember(Name:="StateName")> _
    Private m_StateName As String

    <System.Runtime.Serialization.DataMember(Name:="CountryId")> _
    Private m_CountryId As Integer

    ''' <summary>
    ''' The contract name CountryAbbrv is spelled differently from the field and the CountryAbbr
    ''' property, so serialized payloads carry CountryAbbrv, and changing either name changes the
    ''' wire format.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="CountryAbbrv")> _
    Private m_CountryAbbr As String

    <System.Runtime.Serialization.DataMember(Name:="CountryName")> _
    Private m_CountryName As String

    ''' <summary>
    ''' Holds whole numbers only, because the column is read through CInt.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="LicenseAge")> _
    Private m_LicenseAge As Integer

    <System.Runtime.Serialization.DataMember(Name:="AaisStateCode")> _
    Private m_AaisStateCode As Integer

    <System.Runtime.Serialization.DataMember(Name:="IsoStateCode")> _
    Private m_IsoStateCode As Integer

    <System.Runtime.Serialization.DataMember(Name:="ChoicePointAuthorizationStatus")> _
    Private m_ChoicePointAuthorizationStatus As Boolean

    <System.Runtime.Serialization.DataMember(Name:="AllowDriversLicense")> _
    Private m_AllowDriversLicense As Boolean

    <System.Runtime.Serialization.DataMember(Name:="AllowAddress")> _
    Private m_AllowAddress As Boolean

    <System.Runtime.Serialization.DataMember(Name:="MotorVehicleReportBatch")> _
    Private m_MotorVehicleReportBatch As Boolean

    <System.Runtime.Serialization.DataMember(Name:="MotorVehicleReportInteractive")> _
    Private m_MotorVehicleReportInteractive As Boolean

    <System.Runtime.Serialization.DataMember(Name:="MotorVehicleReportName")> _
    Private m_MotorVehicleReportName As Boolean

    <System.Runtime.Serialization.DataMember(Name:="MotorVehicleReportDateOfBirth")> _
    Private m_MotorVehicleReportDateOfBirth As Boolean

    ''' <summary>
    ''' This member and the DLN member are Integer, while the surrounding report members are
    ''' Boolean. The load reads mvr_ssn and mvr_dln with CInt, so any whole number is kept, not just
    ''' 0 or 1.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="MotorVehicleReportSSN")> _
    Private m_MotorVehicleReportSSN As Integer

    <System.Runtime.Serialization.DataMember(Name:="MotorVehicleReportDLN")> _
    Private m_MotorVehicleReportDLN As Integer

    <System.Runtime.Serialization.DataMember(Name:="MotorVehicleReportGender")> _
    Private m_MotorVehicleReportGender As Boolean

    <System.Runtime.Serialization.DataMember(Name:="ClueAuto")> _
    Private m_ClueAuto As Boolean

    <System.Runtime.Serialization.DataMember(Name:="ClueProperty")> _
    Private m_ClueProperty As Boolean

    <System.Runtime.Serialization.DataMember(Name:="Credit")> _
    Private m_Credit As Boolean

    ''' <summary>
    ''' Stored as text, unlike the integer AaisStateCode, IsoStateCode and NCCIStateCode, so it
    ''' holds the column's value exactly as ToString renders it.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="StateCode")> _
    Private m_StateCode As String

    <System.Runtime.Serialization.DataMember(Name:="MotorVehicleReportPort")> _
    Private m_MotorVehicleReportPort As String

    ''' <summary>
    ''' The three validation id members hold separate integer ids for the DLN auto, SSN auto and SSN
    ''' property columns, each read with CInt.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="DLNClueAutoValidationId")> _
    Private m_DLNClueAutoValidationId As Integer

    <System.Runtime.Serialization.DataMember(Name:="SSNClueAutoValidationId")> _
    Private m_SSNClueAutoValidationId As Integer

    <System.Runtime.Serialization.DataMember(Name:="SSNCluePropValidationId")> _
    Private m_SSNCluePropValidationId As Integer

    <System.Runtime.Serialization.DataMember(Name:="DHIDLNStateInteractive")> _
    Private m_DHIDLNStateInteractive As Boolean

    <System.Runtime.Serialization.DataMember(Name:="SambaSafetyMVRDLNStateInteractive")> _
    Private m_SambaSafetyMVRDLNStateInteractive As Boolean

    ''' <summary>
    ''' Decimal, so a fractional percentage such as 12.5 survives loading exactly instead of being
    ''' rounded as the CInt columns would be.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="SubroPercentage")> _
    Private m_SubroPercentage As Decimal

    <System.Runtime.Serialization.DataMember(Name:="NCCIStateCode")> _
    Private m_NCCIStateCode As Integer

    <System.Runtime.Serialization.DataMember(Name:="NCCIReportable")> _
    Private m_NCCIReportable As Boolean

    ''' <summary>
    ''' Has no column of its own: LoadObjectSpecificFromDataRow derives it from NCCIReportable, and
    ''' nothing else keeps the two in step afterwards.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="NCCIReportableText")> _
    Private m_NCCIReportableText As String

    <System.Runtime.Serialization.DataMember(Name:="TimeZoneId")> _
    Private m_TimeZoneId As Integer

#End Region

#Region " Constructors "

    ''' <summary>
    ''' The parameterless form loads nothing here, so integers stay 0, flags stay False and strings
    ''' stay Nothing until set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The view is unwrapped to its Row, so a filtered or sorted DataView row loads exactly like
    ''' one passed to the DataRow constructor.
    ''' </summary>
    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub

#End Region

#Region " Overridden Methods "

    ''' <summary>
    ''' Each column is looked up by name, so a missing column makes the DataRow indexer throw
    ''' ArgumentException. Any throw stops the load partway, with the properties set so far already
    ''' changed.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' CInt throws InvalidCastException on DBNull and parses text, so a stored "18" loads as
        ' 18.
        Me.StateId = CInt(dr("state_id"))
        ' ToString on DBNull gives an empty string, so this load never leaves a text property as
        ' Nothing.
        Me.State = dr("state").ToString()
        Me.StateName = dr("statename").ToString()
        ' CountryId, CountryAbbr and CountryName arrive flattened in the same row, so the country
        ' details come with the state rather than from a separate object.
        Me.CountryId = CInt(dr("country_id"))
        Me.CountryAbbr = dr("countryabbr").ToString()
        Me.CountryName = dr("countryname").ToString()
        ' CInt rounds a fractional value to the nearest even integer, e.g. 16.5 becomes 16 and
        ' 17.5 becomes 18.
        Me.LicenseAge = CInt(dr("licenseage"))
        ' AaisStateCode and IsoStateCode are separate integer codes; neither is derived from the
        ' other or from StateCode.
        Me.AaisStateCode = CInt(dr("aais_statecode"))
        Me.IsoStateCode = CInt(dr("iso_statecode"))
        ' Convert.ToBoolean maps a numeric 0 to False and any other number to True, so a bit value
        ' of 1 gives True. It also accepts the text True or False, and throws InvalidCastException
        ' on DBNull.
        Me.ChoicePointAuthorizationStatus = Convert.ToBoolean(dr("choicepointauthorizationstatus"))
        Me.AllowDriversLicense = Convert.ToBoolean(dr("allow_driverslicense"))
        Me.AllowAddress = Convert.ToBoolean(dr("allow_address"))
        Me.MotorVehicleReportBatch = Convert.ToBoolean(dr("mvr_batch"))
        Me.MotorVehicleReportInteractive = Convert.ToBoolean(dr("mvr_interactive"))
        Me.MotorVehicleReportName = Convert.ToBoolean(dr("mvr_name"))
        Me.MotorVehicleReportDateOfBirth = Convert.ToBoolean(dr("mvr_dob"))
        ' Read with CInt to match the Integer property, so a value of 2 stays 2 instead of
        ' collapsing to True.
        Me.MotorVehicleReportSSN = CInt(dr("mvr_ssn"))
        Me.MotorVehicleReportDLN = CInt(dr("mvr_dln"))
        Me.MotorVehicleReportGender = Convert.ToBoolean(dr("mvr_gender"))
        Me.ClueAuto = Convert.ToBoolean(dr("clueauto"))
        Me.ClueProperty = Convert.ToBoolean(dr("clueprop"))
        Me.Credit = Convert.ToBoolean(dr("credit"))
        Me.StateCode = dr("state_code").ToString()
        ' The port is kept as text, so a null column loads as an empty string and no numeric check
        ' happens here.
        Me.MotorVehicleReportPort = dr("mvr_port").ToString()
        ' The three validation ids are required: a DBNull in any of them throws before the later
        ' columns are read.
        Me.DLNClueAutoValidationId = CInt(dr("dln_auto_cluevalidation_id"))
        Me.SSNClueAutoValidationId = CInt(dr("ssn_auto_cluevalidation_id"))
        Me.SSNCluePropValidationId = CInt(dr("ssn_prop_cluevalidation_id"))
        Me.DHIDLNStateInteractive = Convert.ToBoolean(dr("dhi_dlnstate_interactive"))
        Me.SambaSafetyMVRDLNStateInteractive = Convert.ToBoolean(dr("sambasafety_mvr_dlnstate_interactive"))
        Me.NCCIStateCode = CInt(dr("ncci_statecode"))
        Me.NCCIReportable = Convert.ToBoolean(dr("is_ncci_reportable"))
        ' Must follow the assignment above, because the label depends on the flag already loaded.
        ' An is_ncci_reportable of 1 gives True and the fixed label; 0 gives False and an empty
        ' string.
        Me.NCCIReportableText = If(NCCIReportable = True, "NCCI", String.Empty)
        Me.NCCIReportable = Convert.ToBoolean(dr("is_ncci_reportable"))
        ' Convert.ToDecimal keeps the stored fraction, so 0.25 stays 0.25, and it throws
        ' InvalidCastException on DBNull.
        Me.SubroPercentage = Convert.ToDecimal(dr("subro_percentage"))
        ' Convert.ToInt32 behaves like CInt here: it rounds halves to even, so 2.5 gives 2, and it
        ' throws on DBNull.
        Me.TimeZoneId = Convert.ToInt32(dr("timezone_id"))
    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' As with every property here, the setter only stores the value with no range or null check,
    ''' so values set in code need not match anything a row could hold.
    ''' </summary>
    Public Property StateId() As Integer
        Get
            Return Me.m_StateId
        End Get
        Set(ByVal Value As Integer)
            Me.m_StateId = Value
        End Set
    End Property

    Public Property State() As String
        Get
            Return Me.m_State
        End Get
        Set(ByVal Value As String)
            Me.m_State = Value
        End Set
    End Property

    Public Property StateName() As String
        Get
            Return Me.m_StateName
        End Get
        Set(ByVal Value As String)
            Me.m_StateName = Value
        End Set
    End Property

    Public Property CountryId() As Integer
        Get
            Return Me.m_CountryId
        End Get
        Set(ByVal Value As Integer)
            Me.m_CountryId = Value
        End Set
    End Property

    Public Property CountryAbbr() As String
        Get
            Return Me.m_CountryAbbr
        End Get
        Set(ByVal Value As String)
            Me.m_CountryAbbr = Value
        End Set
    End Property

    Public Property CountryName() As String
        Get
            Return Me.m_CountryName
        End Get
        Set(ByVal Value As String)
            Me.m_CountryName = Value
        End Set
    End Property

    Public Property LicenseAge() As Integer
        Get
            Return Me.m_LicenseAge
        End Get
        Set(ByVal Value As Integer)
            Me.m_LicenseAge = Value
        End Set
    End Property

    Public Property AaisStateCode() As Integer
        Get
            Return Me.m_AaisStateCode
        End Get
        Set(ByVal Value As Integer)
            Me.m_AaisStateCode = Value
        End Set
    End Property

    Public Property IsoStateCode() As Integer
        Get
            Return Me.m_IsoStateCode
        End Get
        Set(ByVal Value As Integer)
            Me.m_IsoStateCode = Value
        End Set
    End Property

    Public Property ChoicePointAuthorizationStatus() As Boolean
        Get
            Return Me.m_ChoicePointAuthorizationStatus
        End Get
        Set(ByVal Value As Boolean)
            Me.m_ChoicePointAuthorizationStatus = Value
        End Set
    End Property

    Public Property AllowDriversLicense() As Boolean
        Get
            Return Me.m_AllowDriversLicense
        End Get
        Set(ByVal Value As Boolean)
            Me.m_AllowDriversLicense = Value
        End Set
    End Property

    Public Property AllowAddress() As Boolean
        Get
            Return Me.m_AllowAddress
        End Get
        Set(ByVal Value As Boolean)
            Me.m_AllowAddress = Value
        End Set
    End Property

    Public Property MotorVehicleReportBatch() As Boolean
        Get
            Return Me.m_MotorVehicleReportBatch
        End Get
        Set(ByVal Value As Boolean)
            Me.m_MotorVehicleReportBatch = Value
        End Set
    End Property

    Public Property MotorVehicleReportInteractive() As Boolean
        Get
            Return Me.m_MotorVehicleReportInteractive
        End Get
        Set(ByVal Value As Boolean)
            Me.m_MotorVehicleReportInteractive = Value
        End Set
    End Property

    Public Property MotorVehicleReportName() As Boolean
        Get
            Return Me.m_MotorVehicleReportName
        End Get
        Set(ByVal Value As Boolean)
            Me.m_MotorVehicleReportName = Value
        End Set
    End Property

    Public Property MotorVehicleReportDateOfBirth() As Boolean
        Get
            Return Me.m_MotorVehicleReportDateOfBirth
        End Get
        Set(ByVal Value As Boolean)
            Me.m_MotorVehicleReportDateOfBirth = Value
        End Set
    End Property

    Public Property MotorVehicleReportSSN() As Integer
        Get
            Return Me.m_MotorVehicleReportSSN
        End Get
        Set(ByVal Value As Integer)
            Me.m_MotorVehicleReportSSN = Value
        End Set
    End Property

    Public Property MotorVehicleReportDLN() As Integer
        Get
            Return Me.m_MotorVehicleReportDLN
        End Get
        Set(ByVal Value As Integer)
            Me.m_MotorVehicleReportDLN = Value
        End Set
    End Property

    Public Property MotorVehicleReportGender() As Boolean
        Get
            Return Me.m_MotorVehicleReportGender
        End Get
        Set(ByVal Value As Boolean)
            Me.m_MotorVehicleReportGender = Value
        End Set
    End Property

    Public Property ClueAuto() As Boolean
        Get
            Return Me.m_ClueAuto
        End Get
        Set(ByVal Value As Boolean)
            Me.m_ClueAuto = Value
        End Set
    End Property

    Public Property ClueProperty() As Boolean
        Get
            Return Me.m_ClueProperty
        End Get
        Set(ByVal Value As Boolean)
            Me.m_ClueProperty = Value
        End Set
    End Property

    Public Property Credit() As Boolean
        Get
            Return Me.m_Credit
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Credit = Value
        End Set
    End Property

    Public Property StateCode() As String
        Get
            Return Me.m_StateCode
        End Get
        Set(ByVal Value As String)
            Me.m_StateCode = Value
        End Set
    End Property

    Public Property MotorVehicleReportPort() As String
        Get
            Return Me.m_MotorVehicleReportPort
        End Get
        Set(ByVal Value As String)
            Me.m_MotorVehicleReportPort = Value
        End Set
    End Property

    Public Property DLNClueAutoValidationId() As Integer
        Get
            Return Me.m_DLNClueAutoValidationId
        End Get
        Set(ByVal Value As Integer)
            Me.m_DLNClueAutoValidationId = Value
        End Set
    End Property

    Public Property SSNClueAutoValidationId() As Integer
        Get
            Return Me.m_SSNClueAutoValidationId
        End Get
        Set(ByVal Value As Integer)
            Me.m_SSNClueAutoValidationId = Value
        End Set
    End Property

    Public Property SSNCluePropValidationId() As Integer
        Get
            Return Me.m_SSNCluePropValidationId
        End Get
        Set(ByVal Value As Integer)
            Me.m_SSNCluePropValidationId = Value
        End Set
    End Property

    Public Property DHIDLNStateInteractive() As Boolean
        Get
            Return Me.m_DHIDLNStateInteractive
        End Get
        Set(ByVal Value As Boolean)
            Me.m_DHIDLNStateInteractive = Value
        End Set
    End Property

    Public Property SambaSafetyMVRDLNStateInteractive() As Boolean
        Get
            Return Me.m_SambaSafetyMVRDLNStateInteractive
        End Get
        Set(ByVal Value As Boolean)
            Me.m_SambaSafetyMVRDLNStateInteractive = Value
        End Set
    End Property

    Public Property SubroPercentage() As Decimal
        Get
            Return m_SubroPercentage
        End Get
        Set(ByVal Value As Decimal)
            Me.m_SubroPercentage = Value
        End Set
    End Property

    Public Property NCCIStateCode() As Integer
        Get
            Return m_NCCIStateCode
        End Get
        Set(ByVal Value As Integer)
            Me.m_NCCIStateCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this flag later leaves NCCIReportableText unchanged, because the text is recomputed
    ''' only inside LoadObjectSpecificFromDataRow.
    ''' </summary>
    Public Property NCCIReportable() As Boolean
        Get
            Return m_NCCIReportable
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NCCIReportable = Value
        End Set
    End Property

    ''' <summary>
    ''' Can be set directly to any string, independent of NCCIReportable.
    ''' </summary>
    Public Property NCCIReportableText() As String
        Get
            Return m_NCCIReportableText
        End Get
        Set(ByVal Value As String)
            m_NCCIReportableText = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds whatever timezone_id the row had; nothing here checks it against a list of time zones.
    ''' </summary>
    Public Property TimeZoneId() As Integer
        Get
            Return m_TimeZoneId
        End Get
        Set(ByVal Value As Integer)
            m_TimeZoneId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
