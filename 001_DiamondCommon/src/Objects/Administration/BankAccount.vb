' Represents one bank account row for data-attribute-driven loading and as a WCF data contract,
' with each column held in a protected m_ field and exposed through a property. Every property
' setter routes through the inherited SetFieldValue with its own property name instead of writing
' the field directly. The three serialization callbacks form a cycle over the fifteen string
' fields. Before writing, empty or whitespace strings become Nothing so they are left out of the
' output. After writing, and after reading, any Nothing becomes String.Empty again, so callers
' never see a null string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

    ''' <summary>
    ''' The DataTable attribute maps the class to the BankAccount table in connection_company, keyed
    ''' on bankaccount_id. Two DataLoader attributes name BankAccount and BankAccountAddressLink,
    ''' the second being the link type declared beside this class.
    ''' </summary>
    <Serializable(),
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
    DataTable("connection_company", "BankAccount", "bankaccount_id", "bankaccount_id"),
    DataFieldMissing("pcadded_date"),
    DataLoader("Connection_Company", "BankAccount"),
    DataLoader("Connection_Company", "BankAccountAddressLink"),
    Entity("", "BankAccountAddressLink", "", "", True, False, True, True, False)>
    Public Class BankAccount : Inherits Entity

        ''' <summary>
        ''' Every field pairs a DataField column name with a DataMember contract name, and every
        ''' DataMember sets EmitDefaultValue False. With that setting, 0, False and Nothing are left
        ''' out of serialized output and come back as those defaults when read.
        ''' </summary>
        <DataField("bankaccount_id"), _
         DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> _
        Protected m_BankAccountId As Integer

        ''' <summary>
        ''' The name and address ids here are plain integers. Zero means unset and is not
        ''' serialized.
        ''' </summary>
        <DataField("name_id"), _
         DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer

        <DataField("address_id"), _
         DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Integer

        ''' <summary>
        ''' String fields start as String.Empty, so a new BankAccount has no null strings. The
        ''' serialization callbacks keep that true after a round trip, since deserialization does
        ''' not run these initializers.
        ''' </summary>
        <DataField("account_number"), _
         DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> _
        Protected m_AccountNumber As String = String.Empty

        <DataField("routing_number"), _
         DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)> _
        Protected m_RoutingNumber As String = String.Empty

        ''' <summary>
        ''' The next check number is kept as a String rather than a number, so any numbering or
        ''' incrementing is left to code outside this class.
        ''' </summary>
        <DataField("next_check_number"), _
         DataMember(Name:="NextCheckNumber", EmitDefaultValue:=False)> _
        Protected m_NextCheckNumber As String = String.Empty

        <DataField("bankstatus_id"), _
         DataMember(Name:="BankStatusId", EmitDefaultValue:=False)> _
        Protected m_BankStatusId As Integer

        <DataField("bankaccounttype_id"), _
         DataMember(Name:="BankAccountTypeId", EmitDefaultValue:=False)> _
        Protected m_BankAccountTypeId As Integer

        <DataField("description"), _
         DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' The positive pay settings are independent Booleans and strings. No setter here checks
        ''' them against each other, for example that an export path is present when end-of-day
        ''' generation is on.
        ''' </summary>
        <DataField("positive_pay_export"), _
         DataMember(Name:="PositivePayExport", EmitDefaultValue:=False)> _
        Protected m_PositivePayExport As Boolean

        <DataField("use_company_positive_pay_export"), _
         DataMember(Name:="UseCompanyPositivePayExport", EmitDefaultValue:=False)> _
        Protected m_UseCompanyPositivePayExport As Boolean

        <DataField("is_generate_positive_pay_at_eod"), _
         DataMember(Name:="GeneratePositivePayAtEod", EmitDefaultValue:=False)> _
        Protected m_GeneratePositivePayAtEod As Boolean

        <DataField("positive_pay_eod_export_path"), _
         DataMember(Name:="PositivePayEodExportPath", EmitDefaultValue:=False)> _
        Protected m_PositivePayEodExportPath As String = String.Empty

        <DataField("use_positive_pay_text_format"), _
         DataMember(Name:="UsePositivePayTextFormat", EmitDefaultValue:=False)> _
        Protected m_UsePositivePayTextFormat As Boolean

        <DataField("positive_pay_file_name"), _
         DataMember(Name:="PositivePayFileName", EmitDefaultValue:=False)> _
        Protected m_PositivePayFileName As String = String.Empty

        <DataField("positive_pay_include_policy_number"), _
         DataMember(Name:="PositivePayIncludePolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PositivePayIncludePolicyNumber As Boolean

        ''' <summary>
        ''' From this field through m_Dscr, DataField takes a second argument of True that the
        ''' earlier fields lack. These fields hold descriptive text, such as the account type
        ''' description, commercial name and address parts, beside the account's own ids and
        ''' settings.
        ''' </summary>
        <DataField("bankaccounttypedscr", True), _
         DataMember(Name:="BankAccountTypeDscr", EmitDefaultValue:=False)> _
        Protected m_BankAccountTypeDscr As String = String.Empty

        <DataField("commercial_name1", True), _
         DataMember(Name:="CommercialName1", EmitDefaultValue:=False)> _
        Protected m_CommercialName1 As String = String.Empty

        <DataField("street_name", True), _
         DataMember(Name:="StreetName", EmitDefaultValue:=False)> _
        Protected m_StreetName As String = String.Empty

        <DataField("zip", True), _
         DataMember(Name:="Zip", EmitDefaultValue:=False)> _
        Protected m_Zip As String = String.Empty

        ''' <summary>
        ''' Statename and State are separate fields with separate column and contract names, so each
        ''' can be set and serialized on its own.
        ''' </summary>
        <DataField("statename", True), _
         DataMember(Name:="Statename", EmitDefaultValue:=False)> _
        Protected m_Statename As String = String.Empty

        <DataField("state", True), _
         DataMember(Name:="State", EmitDefaultValue:=False)> _
        Protected m_State As String = String.Empty

        <DataField("city", True), _
         DataMember(Name:="City", EmitDefaultValue:=False)> _
        Protected m_City As String = String.Empty

        <DataField("display_name", True), _
         DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Protected m_DisplayName As String = String.Empty

        <DataField("dscr", True), _
        DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
       Protected m_Dscr As String = String.Empty

        ''' <summary>
        ''' All properties follow one pattern: the getter returns the field, and the setter hands
        ''' the field, the new value, the property name and True to SetFieldValue. A new column
        ''' needs the same field, attribute and property trio. If it is a string, it also needs an
        ''' entry in all three serialization callbacks.
        ''' </summary>
        Public Property BankAccountId As Integer
            Get
                Return m_BankAccountId
            End Get

            Set(ByVal Value As Integer)
                ' The field is passed to SetFieldValue to be updated, and the name string must
                ' match the property name exactly.
                SetFieldValue(m_BankAccountId, Value, "BankAccountId", True)
            End Set
        End Property

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_NameId, Value, "NameId", True)
            End Set
        End Property

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_AddressId, Value, "AddressId", True)
            End Set
        End Property

        Public Property AccountNumber As String
            Get
                Return m_AccountNumber
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_AccountNumber, Value, "AccountNumber", True)
            End Set
        End Property

        Public Property RoutingNumber As String
            Get
                Return m_RoutingNumber
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_RoutingNumber, Value, "RoutingNumber", True)
            End Set
        End Property

        Public Property NextCheckNumber As String
            Get
                Return m_NextCheckNumber
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_NextCheckNumber, Value, "NextCheckNumber", True)
            End Set
        End Property

        Public Property BankStatusId As Integer
            Get
                Return m_BankStatusId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_BankStatusId, Value, "BankStatusId", True)
            End Set
        End Property

        Public Property BankAccountTypeId As Integer
            Get
                Return m_BankAccountTypeId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_BankAccountTypeId, Value, "BankAccountTypeId", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property PositivePayExport As Boolean
            Get
                Return m_PositivePayExport
            End Get

            Set(ByVal Value As Boolean)
                SetFieldValue(m_PositivePayExport, Value, "PositivePayExport", True)
            End Set
        End Property

        Public Property UseCompanyPositivePayExport As Boolean
            Get
                Return m_UseCompanyPositivePayExport
            End Get

            Set(ByVal Value As Boolean)
                SetFieldValue(m_UseCompanyPositivePayExport, Value, "UseCompanyPositivePayExport", True)
            End Set
        End Property

        Public Property GeneratePositivePayAtEod As Boolean
            Get
                Return m_GeneratePositivePayAtEod
            End Get

            Set(ByVal Value As Boolean)
                SetFieldValue(m_GeneratePositivePayAtEod, Value, "GeneratePositivePayAtEod", True)
            End Set
        End Property

        Public Property PositivePayEodExportPath As String
            Get
                Return m_PositivePayEodExportPath
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_PositivePayEodExportPath, Value, "PositivePayEodExportPath", True)
            End Set
        End Property

        Public Property UsePositivePayTextFormat As Boolean
            Get
                Return m_UsePositivePayTextFormat
            End Get

            Set(ByVal Value As Boolean)
                SetFieldValue(m_UsePositivePayTextFormat, Value, "UsePositivePayTextFormat", True)
            End Set
        End Property

        Public Property PositivePayFileName As String
            Get
                Return m_PositivePayFileName
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_PositivePayFileName, Value, "PositivePayFileName", True)
            End Set
        End Property

        Public Property PositivePayIncludePolicyNumber As Boolean
            Get
                Return m_PositivePayIncludePolicyNumber
            End Get

            Set(ByVal Value As Boolean)
                SetFieldValue(m_PositivePayIncludePolicyNumber, Value, "PositivePayIncludePolicyNumber", True)
            End Set
        End Property

        Public Property BankAccountTypeDscr As String
            Get
                Return m_BankAccountTypeDscr
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_BankAccountTypeDscr, Value, "BankAccountTypeDscr", True)
            End Set
        End Property

        Public Property CommercialName1 As String
            Get
                Return m_CommercialName1
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_CommercialName1, Value, "CommercialName1", True)
            End Set
        End Property

        Public Property StreetName As String
            Get
                Return m_StreetName
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_StreetName, Value, "StreetName", True)
            End Set
        End Property

        Public Property Zip As String
            Get
                Return m_Zip
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_Zip, Value, "Zip", True)
            End Set
        End Property

        Public Property Statename As String
            Get
                Return m_Statename
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_Statename, Value, "Statename", True)
            End Set
        End Property

        Public Property State As String
            Get
                Return m_State
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_State, Value, "State", True)
            End Set
        End Property

        Public Property City As String
            Get
                Return m_City
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_City, Value, "City", True)
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get

            Set(ByVal Value As String)
                SetFieldValue(m_DisplayName, Value, "DisplayName", True)
            End Set
        End Property

        ''' <summary>
        ''' The Dscr setter omits ByVal, but Visual Basic passes by value by default, so it behaves
        ''' like the other setters.
        ''' </summary>
        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(Value As String)
                SetFieldValue(m_Dscr, Value, "Dscr", True)
            End Set
        End Property

#Region " Serialization Methods "

        ''' <summary>
        ''' This runs just before the data contract serializer writes the object. It turns each
        ''' string that is empty or whitespace into Nothing. Combined with EmitDefaultValue False,
        ''' those members are then omitted from the output instead of written as empty elements.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' IsNullOrWhiteSpace treats whitespace-only text as blank. For example, a value of
            ' three spaces is set to Nothing here, omitted on output, and comes back as
            ' String.Empty, not as the spaces.
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then
                m_AccountNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_RoutingNumber) Then
                m_RoutingNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NextCheckNumber) Then
                m_NextCheckNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_BankAccountTypeDscr) Then
                m_BankAccountTypeDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CommercialName1) Then
                m_CommercialName1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StreetName) Then
                m_StreetName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Statename) Then
                m_Statename = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DisplayName) Then
                m_DisplayName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Dscr) Then
                m_Dscr = Nothing
            End If
            ' The positive pay path and file name come last but follow the same rule. The order of
            ' these checks does not matter, since each touches only its own field.
            If String.IsNullOrWhiteSpace(m_PositivePayEodExportPath) Then
                m_PositivePayEodExportPath = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PositivePayFileName) Then
                m_PositivePayFileName = Nothing
            End If

        End Sub

        ''' <summary>
        ''' This runs after the object has been written. It restores String.Empty in every field set
        ''' to Nothing before writing, so the live object is left non-null. Without it, code reading
        ''' properties after a save would get Nothing where it expects an empty string.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' The list here must match the list in OnSerializingMethod. A field blanked there but
            ' missing here would stay Nothing on the sending side.
            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If
            If m_RoutingNumber Is Nothing Then
                m_RoutingNumber = String.Empty
            End If
            If m_NextCheckNumber Is Nothing Then
                m_NextCheckNumber = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_BankAccountTypeDscr Is Nothing Then
                m_BankAccountTypeDscr = String.Empty
            End If
            If m_CommercialName1 Is Nothing Then
                m_CommercialName1 = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_Statename Is Nothing Then
                m_Statename = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_Dscr Is Nothing Then
                m_Dscr = String.Empty
            End If
            If m_PositivePayEodExportPath Is Nothing Then
                m_PositivePayEodExportPath = String.Empty
            End If
            If m_PositivePayFileName Is Nothing Then
                m_PositivePayFileName = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' This runs after reading. The data contract serializer builds the object without running
        ''' field initializers, so any string member absent from the input would otherwise remain
        ''' Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' A member omitted because it was empty when written, like an account number of three
            ' spaces, arrives as Nothing and is set to String.Empty here. This restores the rule
            ' that these strings are never Nothing.
            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If
            If m_RoutingNumber Is Nothing Then
                m_RoutingNumber = String.Empty
            End If
            If m_NextCheckNumber Is Nothing Then
                m_NextCheckNumber = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_BankAccountTypeDscr Is Nothing Then
                m_BankAccountTypeDscr = String.Empty
            End If
            If m_CommercialName1 Is Nothing Then
                m_CommercialName1 = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_Statename Is Nothing Then
                m_Statename = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_Dscr Is Nothing Then
                m_Dscr = String.Empty
            End If
            If m_PositivePayEodExportPath Is Nothing Then
                m_PositivePayEodExportPath = String.Empty
            End If
            If m_PositivePayFileName Is Nothing Then
                m_PositivePayFileName = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
