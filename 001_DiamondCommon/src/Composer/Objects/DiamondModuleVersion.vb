' Defines a data object for one module version and a set of constant-holding classes used
' elsewhere in the program. The data class is compiled only when the TARGET_DB compilation
' constant differs from the value tested in the #If. It reads and writes its company, state and
' line-of-business values through an owned DiamondModule. It creates its child collections on
' first access and registers them with a Children map so the object tree can be walked by name.
' GetCustomerVersion filters the customer versions by location and date coverage. The remaining
' classes are groups of Public Const strings and integers, plus two field-level attributes that
' carry enum values.
Option Explicit On
Option Strict On
#If TARGET_DB <> "INFORMIX" Then

Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Data
Imports Diamond.Common.Attributes

Namespace Composer.Objects

    ''' <summary>
    ''' The key columns given to DataTable are module_id and moduleversion_num. The four names
    ''' listed in DataFieldMissing are exactly the four DataField names used on the protected fields
    ''' below. KnownType lets the DataContract serializer accept DiamondModuleVersionNoChildren and
    ''' Web.WebVersion instances wherever their declared types allow them.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(DiamondModuleVersionNoChildren))>
    <KnownType(GetType(Web.WebVersion))>
    <DataLoader("Connection_Company", "ModuleVersion", "assp_Composer_LoadModuleVersion", -1)>
    <DataTable("Connection_Company", "ModuleVersion", "", New String() {"module_id", "moduleversion_num"})>
    <DataFieldMissing("ModuleIgnore", "ModuleVersionsIgnore", "CustomerVersionsIgnore", "WebVersionsIgnore")>
    Public Class DiamondModuleVersion

        Inherits DiamondModuleVersionNoChildren

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Attribute Declarations "
        ''' <summary>
        ''' The DataMember attributes sit on the fields, not the properties, so the serializer reads
        ''' the fields directly. Because EmitDefaultValue is False, a field that is still Nothing is
        ''' left out of the output. A field is emitted as an empty object only if a property getter
        ''' has already created it.
        ''' </summary>
        <DataField("ModuleIgnore")>
        <DataMember(Name:="DiamondModule", EmitDefaultValue:=False)>
        Protected m_DiamondModule As DiamondModule
        ''' <summary>
        ''' This field holds DiamondModuleVersionNoChildren items rather than DiamondModuleVersion,
        ''' so the nested versions do not carry this class's own child lists.
        ''' </summary>
        <DataField("ModuleVersionsIgnore")>
        <DataMember(Name:="DiamondModuleVersions", EmitDefaultValue:=False)>
        Protected m_DiamondModuleVersions As InsCollection(Of DiamondModuleVersionNoChildren)

        <DataField("CustomerVersionsIgnore")>
        <DataMember(Name:="CustomerVersions", EmitDefaultValue:=False)>
        Protected m_CustomerVersions As InsCollection(Of CustomerVersion)

        <DataField("WebVersionsIgnore")>
        <DataMember(Name:="WebVersions", EmitDefaultValue:=False)>
        Protected m_WebVersions As InsCollection(Of Web.WebVersion)
#End Region

#Region " Property Definitions "
        ''' <summary>
        ''' The getter creates an empty collection on first read, so callers never receive Nothing
        ''' unless the setter has stored Nothing. The setter assigns the field directly, while
        ''' DiamondModuleVersions and WebVersions route their setters through SetFieldValue.
        ''' </summary>
        Public Property CustomerVersions() As InsCollection(Of CustomerVersion)
            Get
                If m_CustomerVersions Is Nothing Then m_CustomerVersions = New InsCollection(Of CustomerVersion)()
                Return m_CustomerVersions
            End Get
            Set(ByVal value As InsCollection(Of CustomerVersion))
                m_CustomerVersions = value
            End Set
        End Property

        ''' <summary>
        ''' These four overrides keep no value of their own; each one reads and writes the matching
        ''' property on DiamondModule. For example, setting StateId = 5 on a new instance first
        ''' makes the DiamondModule getter create a module, then stores 5 there, and a later read of
        ''' StateId returns 5 from that same module. Replacing DiamondModule therefore changes what
        ''' all four properties report.
        ''' </summary>
        Public Overrides Property CompanyStateLobId() As Int32
            Get
                Return DiamondModule.CompanyStateLobId
            End Get
            Set(ByVal value As Int32)
                DiamondModule.CompanyStateLobId = value
            End Set
        End Property

        Public Overrides Property CompanyId() As Int32
            Get
                Return DiamondModule.CompanyId
            End Get
            Set(ByVal value As Int32)
                DiamondModule.CompanyId = value
            End Set
        End Property

        Public Overrides Property StateId() As Int32
            Get
                Return DiamondModule.StateId
            End Get
            Set(ByVal value As Int32)
                DiamondModule.StateId = value
            End Set
        End Property

        Public Overrides Property LobId() As Int32
            Get
                Return DiamondModule.LOBId
            End Get
            Set(ByVal value As Int32)
                DiamondModule.LOBId = value
            End Set
        End Property

        ''' <summary>
        ''' On first read with no module assigned, the getter builds a new DiamondModule and calls
        ''' ResetIsChanged on it before storing and returning it. Any read of CompanyId, StateId,
        ''' LobId or CompanyStateLobId therefore yields a module instead of a
        ''' NullReferenceException. The setter accepts Nothing, and the next read then creates a
        ''' fresh module.
        ''' </summary>
        Public Property DiamondModule() As DiamondModule
            Get
                If m_DiamondModule Is Nothing Then
                    m_DiamondModule = New Composer.Objects.DiamondModule
                    m_DiamondModule.ResetIsChanged()
                End If
                Return m_DiamondModule
            End Get
            Set(ByVal value As DiamondModule)
                m_DiamondModule = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows hides the base-class member of the same name rather than overriding it. Code
        ''' that holds this object through a DiamondModuleVersionNoChildren reference gets the base
        ''' member, not this collection.
        ''' </summary>
        Public Shadows Property DiamondModuleVersions() As InsCollection(Of DiamondModuleVersionNoChildren)
            Get
                If m_DiamondModuleVersions Is Nothing Then m_DiamondModuleVersions = New InsCollection(Of DiamondModuleVersionNoChildren)
                Return m_DiamondModuleVersions
            End Get
            Set(ByVal value As InsCollection(Of DiamondModuleVersionNoChildren))
                SetFieldValue(m_DiamondModuleVersions, value, "DiamondModuleVersions", False)
            End Set
        End Property

        ''' <summary>
        ''' Shadows applies here as well: access through a base-typed reference reaches the base
        ''' WebVersions, not this field. The getter creates an empty collection on first read, and
        ''' the setter goes through SetFieldValue under the name "WebVersions".
        ''' </summary>
        Public Shadows Property WebVersions() As InsCollection(Of Web.WebVersion)
            Get
                If m_WebVersions Is Nothing Then m_WebVersions = New InsCollection(Of Web.WebVersion)
                Return m_WebVersions
            End Get
            Set(ByVal value As InsCollection(Of Web.WebVersion))
                SetFieldValue(m_WebVersions, value, "WebVersions", False)
            End Set
        End Property

#End Region

#Region " Object Overrides "
        ''' <summary>
        ''' NonSerialized keeps the cached map out of binary serialization. After deserialization
        ''' the field is Nothing, and the getter rebuilds it on the next access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of DiamondModuleVersion)
        ''' <summary>
        ''' The map is built once, on first access, and starts from the base class's Children. It
        ''' then adds four named entries, each paired with a getter and setter lambda that go
        ''' through this class's properties. Reading any entry through its getter runs the lazy
        ''' property getters, so it creates empty collections or a new module where none existed
        ''' yet.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of DiamondModuleVersion)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of CustomerVersion))("CustomerVersions", Function(x) x.CustomerVersions, Sub(x, y) x.CustomerVersions = y)
                    m_Children.Add(Of DiamondModule)("DiamondModule", Function(x) x.DiamondModule, Sub(x, y) x.DiamondModule = y)
                    m_Children.Add(Of InsCollection(Of DiamondModuleVersionNoChildren))("DiamondModuleVersions", Function(x) x.DiamondModuleVersions, Sub(x, y) x.DiamondModuleVersions = y)
                    m_Children.Add(Of InsCollection(Of Web.WebVersion))("WebVersions", Function(x) x.WebVersions, Sub(x, y) x.WebVersions = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

        ''' <summary>
        ''' The Filter predicate needs an exact match on company, state and line of business. The
        ''' customer version's date range must also cover the requested range, with both ends
        ''' inclusive. For example, a version running from day 1 to day 365 matches a request for
        ''' days 10 to 200. It does not match days 10 to 400, because its EndDate is before the
        ''' requested end.
        ''' </summary>
        Public Function GetCustomerVersion(ByVal companyId As Integer, ByVal stateId As Integer, ByVal lobId As Integer, ByVal startDate As Date, endDate As Date) As InsCollection(Of CustomerVersion)
            Return CustomerVersions.Filter(Function(x As CustomerVersion) x.CompanyId = companyId AndAlso x.StateId = stateId AndAlso x.LobId = lobId AndAlso x.StartDate <= startDate AndAlso x.EndDate >= endDate)
        End Function

        ''' <summary>
        ''' This overload passes the web version's EffectiveDate as the start and its ExpirationDate
        ''' as the end. Passing Nothing raises a NullReferenceException when CompanyId is read.
        ''' </summary>
        Public Function GetCustomerVersion(ByVal webVersion As Web.WebVersion) As InsCollection(Of CustomerVersion)
            Return GetCustomerVersion(webVersion.CompanyId, webVersion.StateId, webVersion.LobId, webVersion.EffectiveDate, webVersion.ExpirationDate)
        End Function

#Region " On[Serializing/Serialized/Deserialized] "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
#End If

Namespace Composer.Constants.StaticData
    ''' <summary>
    ''' These are Public Const column-name strings. Visual Basic compiles a Const value into every
    ''' caller, so changing one requires rebuilding every assembly that uses it. The naming styles
    ''' are mixed, and one constant name does not match its text: ChangedByUsersIdField holds
    ''' "checked_out_users_id".
    ''' </summary>
    Public NotInheritable Class ColumnName
        Public Const ColumnNameField As String = "column_name"
        Public Const ColumnInternalOrdinalPositionField As String = "internal_ordinal_position"
        Public Const DataTypeField As String = "data_type"
        Public Const CharMaxLengthField As String = "char_max_length"
        Public Const NumericPrecisionField As String = "numeric_precision"
        Public Const NumericScaleField As String = "numeric_scale"
        Public Const ColumnDefaultField As String = "column_default"
        Public Const SchemaNameField As String = "schemaname"
        Public Const DISPLAY_NAME_FIELD As String = "display_name"
        Public Const LOCKEDCOLUMN_FIELD As String = "is_locked_in_gridview"
        Public Const READONLY_FIELD As String = "is_readonly"
        Public Const FieldTypeField As String = "field_type"
        Public Const ValueField As String = "value"
        Public Const ActualValueOfRecord As String = "actual_value_of_record"
        Public Const RecordTypeIdField As String = "recordtype_id"
        Public Const RecordNumField As String = "record_num"
        Public Const PreviousRecordNumField As String = "previous_record_num"
        Public Const ActiveField As String = "active"
        Public Const HasChangedField As String = "has_changed"
        Public Const StatusCodeIdField As String = "statuscode_id"
        Public Const CustomerIdField As String = "customer_id"
        Public Const ProductTypeVersionIdField As String = "producttypeversion_id"
        Public Const VersionIdField As String = "version_id"
        Public Const CheckInNumField As String = "checkin_num"
        Public Const ChangedByUsersIdField As String = "checked_out_users_id"
        Public Const PCAddedDateField As String = "pcadded_date"
        Public Const LastModifiedDateField As String = "last_modified_date"
        Public Const TableNameField As String = "table_name"
        Public Const PKCOL_FIELD As String = "pk_col"
        Public Const WORKINGKEY_FIELD As String = "working_key"
        Public Const EditLevelIdField As String = "editlevel_id"
        Public Const IsPlaceHolderField As String = "is_placeholder"
        Public Const LegacyColumnNameField As String = "legacy_column_name"
        Public Const DisplayTypeIdField As String = "displaytype_id"
        Public Const UCXCOL_FIELD As String = "ucx_col"
        Public Const IsRequiredField As String = "is_required"
        Public Const IsUniqueField As String = "is_unique"
        Public Const BaseProductTypeVersionIdField As String = "base_producttypeversion_id"
        Public Const IsLatestField As String = "is_latest"
        Public Const UserHasChangedRow As String = "user_has_changed"
        Public Const RowHasBeenMerged As String = "row_merged"
    End Class
    ''' <summary>
    ''' These are integer and string defaults kept as constants. Their meaning comes only from the
    ''' code that compares against them.
    ''' </summary>
    Public NotInheritable Class DefaultValue
        Public Const AllRecordsMagicNumber As Integer = -5
        '.. templating constants
        Public Const TemplateTypeKey As Integer = -9
        ''' <summary>
        ''' The working-key string begins with the text form of TemplateTypeKey and then adds "-0",
        ''' so the two must be changed together.
        ''' </summary>
        Public Const TemplateTypeKeyWorkingKey As String = "-9-0"
    End Class

End Namespace
Namespace Enums.Interface
    ''' <summary>
    ''' Both values are six-digit hexadecimal color strings with a leading "#", stored as text
    ''' rather than as Color values.
    ''' </summary>
    Public NotInheritable Class UnConfirmedColor
        Public Const Active As String = "#ff2d2d"
        Public Const InActive As String = "#fcf769"

    End Class
End Namespace

Namespace Enums.ThirdParty.InsuranceVerification
    ''' <summary>
    ''' These codes are strings, not integers, so comparisons must use string equality. Compared as
    ''' text, "10" sorts before "2".
    ''' </summary>
    Public NotInheritable Class UnconfirmedCode
        Public Const IncorrectDataFormat As String = "1"
        Public Const MissingUniqueKey As String = "2"
        Public Const MissingNAICCode As String = "3"
        Public Const MissingVIN As String = "4"
        Public Const MissingVerificationDate As String = "5"
        Public Const UnauthorizedRequestor As String = "6"
        Public Const SystemCannotLocateUniqueKeyPolicy As String = "7"
        Public Const SystemFoundPolicyNoCoverageOnDateRequested As String = "8"
        Public Const SystemFoundPolicyVINCannotBeVerified As String = "9"
        Public Const SystemFoundVINPolicyNotFound As String = "10"
        Public Const SystemUnavailable As String = "12"
    End Class
End Namespace

Namespace Enums.ThirdParty.ChoicePoint
    ''' <summary>
    ''' AttributeUsage limits this attribute to fields, allows at most one per field, and lets
    ''' derived members inherit it.
    ''' </summary>
    <Serializable()> <AttributeUsage(AttributeTargets.Field, AllowMultiple:=False, Inherited:=True)>
    Public Class DataTypeAttribute
        Inherits Attribute
#Region " Constructor Declarations "
        ''' <summary>
        ''' The parameterless constructor leaves m_DataTypeId at the default value of the DataType
        ''' enum.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Me.New() runs the empty constructor first, and then the supplied value is stored.
        ''' </summary>
        Public Sub New(ByVal dataTypeId As DataType)
            Me.New()
            m_DataTypeId = dataTypeId
        End Sub
#End Region

#Region " Attribute Declarations "
        ''' <summary>
        ''' This field is set only through the constructor, and the read-only DataTypeId property
        ''' exposes it.
        ''' </summary>
        Protected m_DataTypeId As DataType
#End Region

#Region " Property Declarations "
        Public ReadOnly Property DataTypeId() As DataType
            Get
                Return m_DataTypeId
            End Get
        End Property
#End Region
    End Class

    ''' <summary>
    ''' This has the same usage rules as DataTypeAttribute: fields only, one per field, and
    ''' inherited.
    ''' </summary>
    <Serializable()> <AttributeUsage(AttributeTargets.Field, AllowMultiple:=False, Inherited:=True)>
    Public Class ProductTypeAttribute
        Inherits Attribute
#Region " Constructor Declarations "
        ''' <summary>
        ''' Applying the attribute with no arguments binds to this overload rather than the
        ''' ParamArray one, so ProductTypes returns Nothing, not an empty array.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The ParamArray array is stored as given, with no copy made.
        ''' </summary>
        Public Sub New(ByVal ParamArray productTypes() As ProductType)
            Me.New()
            m_ProductTypes = productTypes
        End Sub
#End Region

#Region " Attribute Declarations "
        Protected m_ProductTypes() As ProductType
#End Region

#Region " Property Declarations "
        ''' <summary>
        ''' The property returns the stored array itself, so a caller that changes its elements
        ''' changes what later readers of this attribute see.
        ''' </summary>
        Public ReadOnly Property ProductTypes() As ProductType()
            Get
                Return m_ProductTypes
            End Get
        End Property
#End Region
    End Class
End Namespace
Namespace Enums.ThirdParty.Metro
    ''' <summary>
    ''' Each group below holds the fixed string literals used for one setting.
    ''' </summary>
    Public NotInheritable Class BatchIncludeOrdersType
        Public Const All As String = "ALL"
        Public Const Changed As String = "CHANGED"
    End Class
    ''' <summary>
    ''' The single letters "Y" and "N" are used here, while ForceDuplicateType uses "YES" and "NO".
    ''' The two sets cannot be swapped for each other.
    ''' </summary>
    Public NotInheritable Class IncludePDFType
        Public Const Yes As String = "Y"
        Public Const No As String = "N"
    End Class
    Public NotInheritable Class ForceDuplicateType
        Public Const Yes As String = "YES"
        Public Const No As String = "NO"
    End Class
    Public NotInheritable Class NAICType
        Public Const None As String = "NONE"
    End Class
    ''' <summary>
    ''' These are single-letter codes, compared as exact, case-sensitive strings.
    ''' </summary>
    Public NotInheritable Class InjuryOrDeathType
        Public Const Injury As String = "I"
        Public Const Death As String = "D"
    End Class
End Namespace

Namespace Enums.ThirdParty.DHI
    ''' <summary>
    ''' The three query kinds are single uppercase letters. A lowercase letter would not match them
    ''' under ordinal comparison.
    ''' </summary>
    Public NotInheritable Class QueryType
        Public Const NewBusiness As String = "N"
        Public Const Renewal As String = "R"
        Public Const Quoting As String = "Q"
    End Class
End Namespace

Namespace Enums.EndOfPeriod.ProcessIdentifiers
    ''' <summary>
    ''' Each constant is a GUID in string form that identifies one daily process. Most are
    ''' uppercase, but a few are lowercase.
    ''' </summary>
    Public NotInheritable Class Daily
        ''' <summary>
        ''' Guid.ToString produces lowercase text, so a case-sensitive string comparison against the
        ''' uppercase constants fails. Parse both sides with Guid.Parse, or compare ignoring case,
        ''' when matching these values.
        ''' </summary>
        Public Const ApplyEARSImportedViolations As String = "9D9CB0AA-0560-421B-8409-6B14B83C9B85"
        Public Const CreateCLUEFiles As String = "092193AE-8924-40A7-A942-F7CC69506CE2"
        Public Const CreateAPLUSFiles As String = "A76B1070-C234-4B07-947F-B48B6C568D7E"
        Public Const CreateGLFile As String = "78BE074D-7F15-4DC2-8D5C-52458865F587"
        Public Const CreateISOClaimSearchFile As String = "405224AF-09E7-4402-96B0-1B57E05DC308"
        Public Const SendISOClaimSearchXml As String = "25CA8A09-7AD4-4C46-974B-FA84334DFD3D"
        Public Const ConvertISOClaimSearchClaimsToXml As String = "412C8142-8D24-4D2B-987A-843E4BE10AA7"
        Public Const CreateMetropolitanReportsInquiryFile As String = "17DC5754-C579-45FE-9C36-CAE758490BF1"
        Public Const CreateSR22SR26ExportFile As String = "9AC9224F-99F7-41F2-B24A-F431DCB376BC"
        Public Const GenerateBillingInvoiceandNoticesFile As String = "18BEBAC2-55B1-4FB5-B37E-C27DA5B6ED55"
        Public Const GenerateEFTFiles As String = "3D4847E7-5D39-40DA-9864-BF311FD4238A"
        Public Const GenerateELIOSFile As String = "6C72BDD2-FFFE-42CB-9509-6FA4C747F65D"
        Public Const GenerateEODBillingForms As String = "CCA7E53F-4F89-4DD5-8334-997E2E29DDFC"
        Public Const PostPaymentsReceivedDuringEOD As String = "2D7978F0-ABA9-4433-AEC3-2960367FDA39"
        Public Const AccountBillRebalance As String = "52C4D6BE-D47C-4E06-8DEF-B1DCC310556F"
        Public Const AutomaticWaives As String = "28AFE38E-82A8-4B09-862C-C64B5FF28DC1"
        Public Const BatchPrinting As String = "BD5F26EE-5433-462F-AD93-6AA5D7C62945"
        Public Const BlackoutEndDate As String = "94FFECC5-52B1-4E67-8B94-C9A56D512ADE"
        Public Const Cancellations As String = "339A92BC-54BC-478C-8CF8-7614B33E0672"
        Public Const Claims As String = "B664342B-B904-4D7D-AD71-C6E7190EC462"
        Public Const CollectionNotices As String = "7FF486C5-DD3C-4D24-8A26-DBEF49D7E7C8"
        Public Const PaymentDeclineNotices As String = "E895B30F-46C8-413A-AFCF-0BF7B29BE244"
        Public Const CurrentCarrier As String = "10EDB681-2B82-4865-9E01-E0854A32D6A1"
        Public Const DailyPremium As String = "5033810F-CA13-461E-B56A-60558F6CC063"
        Public Const DMVReporting As String = "0450F821-BCFB-42E5-944B-A14A21C896C0"
        Public Const Download As String = "CE65CA5C-FF75-4373-B373-B7DC4711A5C7"
        ''' <summary>
        ''' This value is lowercase, unlike its neighbours. Code that upper-cases an incoming
        ''' identifier before an ordinal comparison would never match it.
        ''' </summary>
        Public Const EDocDownload As String = "5451ff22-a8e8-4ae5-a9ea-4191c55707d1"
        Public Const EARSImportFile As String = "D1DE8BA8-710D-46B2-8B3C-FCBD52CBE3D1"
        Public Const EFTAccountRebalance As String = "F2367AFF-FF65-4C98-8EA0-1524B61BEAA9"
        Public Const EmailExport As String = "87374636-205E-4B22-8545-67A69902D2BD"
        Public Const ExpiredRenewalOffers As String = "A3A7F055-6DEA-4D02-B707-AAF6CDAFBE04"
        Public Const FutureCashIn As String = "F51F75B1-7100-48CC-97E2-E4A56F115D7B"
        Public Const FutureEvents As String = "4D69C95D-67D2-42CD-9E3A-6D3BE87726F2"
        Public Const Futures As String = "828982D9-32CE-43F1-94C9-C1BA7A102677"
        Public Const Installments As String = "00A9EA1A-1793-4118-88EB-B53881BCD4B8"
        Public Const InvoiceReminderNotices As String = "17A10ADD-E0AF-4102-8171-7685995993F8"
        Public Const LegalCancellations As String = "F9529B5E-8770-4227-9A4C-E7500B63AC12"
        Public Const NonRenewals As String = "18C5778A-531C-43A7-A8B7-F826A8388B55"
        Public Const PurgePolicy As String = "6918AF5D-D891-42F7-A850-8D83CEE03197"
        Public Const PurgeQuote As String = "904F7602-CEA1-48C6-8839-A1A65776128C"
        Public Const ReminderNotices As String = "0528DD5A-EDA1-479C-B6DA-E7FDB8599245"
        Public Const ScheduledClaimPayments As String = "E64EB1AE-FC16-4B73-AC2B-C0E861AFA016"
        Public Const SalvageAttachments As String = "092DF3E3-BA3B-4ACA-9EC9-D23C9E88706B"
        Public Const ClaimOutOfOffice As String = "27D4C01B-1FE3-4945-B815-5A64FFCFAB92"
        Public Const ImportTransactions As String = "EAE065E6-0C29-4917-AD37-32311B6CAADD"
        Public Const TexasAnnualAggregateReport As String = "B1E22CC2-1172-48A8-A08F-A6D7246756D6"
        Public Const TexasAnnualReconciliationReport As String = "458FC66E-D9FA-4408-B3EA-869B8E52D630"
        Public Const TexasCommercialQuarterlyReport As String = "AF40E21E-CC43-4ACF-BE26-EFF699B3C13F"
        Public Const TexasFinancialResponsibilityReport As String = "8009A173-B26B-4DBE-9F08-3A12C081492B"
        Public Const TexasQuarterlyReport As String = "032D2B8F-7917-4810-9578-2A015F60D819"
        Public Const WaivesonPoliciesinCollection As String = "E8F1A23B-458A-47A0-A9CF-FAFDBF09CE11"
        Public Const WriteDailyReceivableTotals As String = "318E20BB-F358-433F-A8B9-B37B6C852404"
        Public Const ProcessISOMatchPDF As String = "FDFDB890-9CAF-422D-AB76-3DD12836EECE"
        Public Const ProcessISOError As String = "AE7672F6-C154-4A21-B664-1CAC2AEBD00F"
        Public Const CreateClaimsXML As String = "DEA36E74-82FC-4BF8-86FB-94ED4E8C4C27"
        Public Const ProcessDelayedRenewalPrint As String = "DF356839-2C16-448F-94EE-73683A8855C1"
        Public Const ArchiveProcess As String = "67797004-D7EF-4BE3-A088-B1EF57627497"
        Public Const ProcessCorVelExport As String = "0188A418-0FE4-4BBD-B300-FCD42AE19670"
        Public Const ProcessCorVelImport As String = "4F075C83-0EFB-4E6B-92C9-73EDD72677E5"
        Public Const DiagnosticProcess As String = "3B1C7B5D-24DB-4DF7-9C5B-D9F93236BBBE"
        Public Const FormBasedPolicyTransactionProcess As String = "8913EBFC-63D5-4B04-9664-1FD6A1EC1367"
        Public Const SR2226ImportProcess As String = "7E536CA3-205B-49C7-9E58-6B27002C0B9C"
        Public Const GenerateOFACFile As String = "A120C623-D169-4AF6-B52B-C6E0FFB741E2"
        Public Const GenerateOFACQuarterlyFile As String = "0F009E68-4435-40FD-9959-CD9F6019724A"
        Public Const AutomaticUpgradeRenewalOfferProcess As String = "9FCA1B4C-EE72-407E-A031-CAAB00CE81C5"
        Public Const UpdateClaimPendingTransactionTasks As String = "C49EBC37-3D7D-4B58-972C-F476EA58989C"
        Public Const UpdatePendingApprovalTransactionsToUrgent As String = "055D31A8-FE2B-4EE4-ABF5-2376687BA236"
        Public Const WriteMonthlyReceivableDetailTotals As String = "A16104B0-AFFB-4168-B92F-5C234E0C98D4"
        Public Const DailyExposure As String = "3F0AD077-E2B9-48EC-87C2-4AFBD28DFF9D"
        Public Const WorkerCompReporting As String = "A2B72B60-A5E9-4EFC-B6FA-60E84450C7A6"
        Public Const ClaimsMilestones As String = "0B8F8E53-5C0C-485D-A772-8D40883312D6"
        Public Const ProcessSalesForceExport As String = "3FFE6211-C871-4D00-A2CB-115E33469D24"
        Public Const RemoteESignProcess As String = "6FA16B64-7AED-4A78-9AB6-E60FD890ECC2"
        Public Const ClaimReserves As String = "544443C6-2915-4936-BCC2-0863CF10CE5D"
        Public Const ProcessEmailAttachments As String = "A4A5A57A-D01A-4FF0-8DDF-5D9D40073C21"
        ''' <summary>
        ''' This constant and the next share their first two groups of digits and differ only in the
        ''' later groups, so they must be matched on the whole string.
        ''' </summary>
        Public Const ProcessBatchPrintingAgency As String = "23BC2F45-F9EA-013B-B2E0-18E17102D4E9"
        Public Const ProcessAgencyEOMForms As String = "23BC2F45-F9EA-013B-C3E0-18E28102D8E0"
        Public Const ProcessDemoMaintenance As String = "F5EB6241-1079-4EC9-930C-D639D2C44409"
        Public Const ProcessCheckReconciliation As String = "CCAB94ED-31B7-4615-9C63-505768A2CFB9"
        Public Const ProcessGroupedAccountBillInstallments As String = "3392EF75-3883-4ADE-B868-92BDB9801D26"
        Public Const BulkImportClaimData As String = "48B293C0-9BA8-4EFD-A90D-11DD57D8EACB"
        Public Const ProcessEndOfDayChecks As String = "6452CAF9-135E-41E0-A775-471EF059FFF1"
        Public Const SambSafetySendReceiveOrders As String = "209D0B8D-C3AF-44FE-8B6B-B3639524BF89"
        Public Const SambSafetyPasswordUpdate As String = "BAB26177-C42A-4DD4-938E-9FB30B7B1431"
        Public Const IRSInpsections As String = "1A77559F-6B64-41D8-A8B8-46C70522DA7D"
        ''' <summary>
        ''' This value is another lowercase entry. The same case rule applies as for EDocDownload.
        ''' </summary>
        Public Const CreatePositivePayFile As String = "5628b241-2a66-4d40-816f-2c647d60c1f3"
        Public Const NRSInpsections As String = "2FD7698E-6C30-4592-AF7E-FF1AA52E48D0"
        Public Const CoverageVerifierContribution As String = "9F8969F7-8827-4957-A0C1-78A94A3DA865"
        Public Const ProcessMIBInspections As String = "E29DD41F-DD73-42E8-A213-E9BBE9401634"
        Public Const ProcessSpliceNotifications As String = "A4FFFD8C-ED19-4C58-9EC0-974B5B0359E5"
        ''' <summary>
        ''' This value is lowercase too, so it needs the same case-insensitive or parsed comparison.
        ''' </summary>
        Public Const ProcessCallFireNotifications As String = "ec0862b0-d42f-4cf3-8948-de6854b3e007"
        Public Const CreateNCCIDayTransactionalFile As String = "9698F1D8-F9BA-49BA-B97D-F7D4DAABDA6C"
        Public Const ProcessMidtermAbt As String = "2CB03149-01B1-4E50-A605-4B65995827FF"
        Public Const ProcessDOITasks As String = "8079CD28-08F3-43B0-8229-E0C23B71A10D"
        ''' <summary>
        ''' This is the last lowercase identifier in the class. All the entries below it are
        ''' uppercase again.
        ''' </summary>
        Public Const DigitalPaymentUpdate As String = "41620de2-6470-44c6-89f7-31c1ebb3f394"
        Public Const RetrieveOutstandingISOVeriskMVRs As String = "4413C60F-9B8B-47D2-9E53-C64B0EC5BDD8"
        Public Const ImportAndProcessLockboxFile As String = "6D82295B-A37C-4761-BFFB-7E06C6EDA175"
        Public Const ProcessBridgerInsightOFAC As String = "2558E927-C7B8-4FD8-9B58-319A2375423A"
        Public Const DigitalPaymentVendorOnboardFile As String = "0447BB38-7F6D-4CA4-8CB7-F2663F1CCFC5"
        Public Const ProcessCorvelMSPFile As String = "600D7B25-5286-4A8D-AD6B-47B785B91A18"
        ''' <summary>
        ''' This is the final process identifier. A new process needs its own unique GUID string
        ''' added here, because lookups match on the exact value.
        ''' </summary>
        Public Const ProcessClaimsDownload As String = "D8D6CDE7-22AC-44C1-90EE-B3326B35D6D0"

    End Class
End Namespace
