Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports System.Text
Imports System.Runtime.CompilerServices

Namespace Objects


    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
        Serializable(),
        DataTable("Connection_Company", "Name", "name_id",
        New String() {"name_id"}),
        KnownType(GetType(Phone)),
        KnownType(GetType(Email)),
        KnownType(GetType(Diamond.Common.Enums.NameAddressSource))
    >
    Public Class Name
        Inherits Global.Diamond.Common.Objects.InsPolicyDetailTableObject


#Region "  Member Variables  "

        Public Const DefaultTaxNumber As String = "000000000"

        <DataField("display_name"), DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Protected m_DisplayName As String
        <DataField("sort_name"), DataMember(Name:="SortName", EmitDefaultValue:=False)>
        Protected m_SortName As String
        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)>
        Protected m_NameId As IdValue
        <DataField("name_num"), DataMember(Name:="NameNum", EmitDefaultValue:=False)>
        Protected m_NameNum As IdValue
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Enums.NameAddressSource
        <DataField("taxnum"), DataMember(Name:="TaxNumber", EmitDefaultValue:=True)>
        Protected m_TaxNumber As String
        <DataMember(Name:="UnMaskedTaxNumber", EmitDefaultValue:=True)>
        Protected m_UnMaskedTaxNumber As String
        <DataField("taxtype_id"), DataMember(Name:="TaxTypeId", EmitDefaultValue:=False)>
        Protected m_TaxTypeId As TaxType
        <DataField("nametype_id"), DataMember(Name:="TypeId", EmitDefaultValue:=False)>
        Protected m_TypeId As Integer
        <DataField("birth_date"), DataMember(Name:="BirthDate", EmitDefaultValue:=False)>
        Protected m_BirthDate As InsDateTime
        <DataMember(Name:="UnMaskedBirthDate", EmitDefaultValue:=False)>
        Protected m_UnMaskedBirthDate As InsDateTime
        <DataMember(Name:="UnMaskedDLN", EmitDefaultValue:=False)>
        Protected m_UnMaskedDLN As String
        <DataMember(Name:="UseLexisNexisMasking", EmitDefaultValue:=False)>
        Protected m_UseLexisNexisMasking As Boolean
        <DataField("dln"), DataMember(Name:="DLN", EmitDefaultValue:=False)>
        Protected m_DLN As String
        <DataField("dln_date"), DataMember(Name:="DLDate", EmitDefaultValue:=False)>
        Protected m_DLDate As InsDateTime
        <DataField("dl_exp_date"), DataMember(Name:="DLExpDate", EmitDefaultValue:=False)>
        Protected m_DLExpDate As InsDateTime
        <DataField("dlstate_id"), DataMember(Name:="DLStateId", EmitDefaultValue:=True)>
        Protected m_DLStateId As Enums.State
        <DataField("first_name"), DataMember(Name:="FirstName", EmitDefaultValue:=False)>
        Protected m_FirstName As String
        <DataField("last_name"), DataMember(Name:="LastName", EmitDefaultValue:=False)>
        Protected m_LastName As String
        <DataField("maritalstatus_id"), DataMember(Name:="MaritalStatusId", EmitDefaultValue:=True)>
        Protected m_MaritalStatusId As Integer
        <DataField("middle_name"), DataMember(Name:="MiddleName", EmitDefaultValue:=False)>
        Protected m_MiddleName As String
        <DataField("position_title"), DataMember(Name:="PositionTitle", EmitDefaultValue:=False)>
        Protected m_PositionTitle As String
        <DataField("prefix_name"), DataMember(Name:="PrefixName", EmitDefaultValue:=False)>
        Protected m_PrefixName As String
        <DataField("salutation"), DataMember(Name:="Salutation", EmitDefaultValue:=False)>
        Protected m_Salutation As String
        <DataField("sex_id"), DataMember(Name:="SexId", EmitDefaultValue:=True)>
        Protected m_SexId As Integer
        <DataField("suffix_name"), DataMember(Name:="SuffixName", EmitDefaultValue:=False)>
        Protected m_SuffixName As String
        <DataField("name_display_num"), DataMember(Name:="DisplayNum", EmitDefaultValue:=False)>
        Protected m_DisplayNum As Integer
        <DataMember(Name:="TaxPayerId", EmitDefaultValue:=False)>
        Protected m_TaxPayerId As String
        <DataField("commercial_name1"), DataMember(Name:="CommercialName1", EmitDefaultValue:=False)>
        Protected m_CommercialName1 As String
        <DataField("commercial_name2"), DataMember(Name:="CommercialName2", EmitDefaultValue:=False)>
        Protected m_CommercialName2 As String
        <DataField("commercialweb"), DataMember(Name:="CommercialWeb", EmitDefaultValue:=False)>
        Protected m_CommercialWeb As String
        <DataField("external_identifier"), DataMember(Name:="ExternalIdentifier", EmitDefaultValue:=False)>
        Protected m_ExternalIdentifier As String
        <DataField("thirdparty_entity_id"), DataMember(Name:="ThirdPartyEntityId", EmitDefaultValue:=False)>
        Protected m_ThirdPartyEntityId As Integer
        <DataField("thirdparty_group_id"), DataMember(Name:="ThirdPartyGroupId", EmitDefaultValue:=False)>
        Protected m_ThirdPartyGroupId As Integer
        <DataField("suspenseaccount_id", True), DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)>
        Protected m_SuspenseAccountId As Integer
        <DataField("bankaccount_id", True), DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
        Protected m_BankAccountId As Integer
        <DataField("address_id", True), DataMember(Name:="AddressId", EmitDefaultValue:=False)>
        Protected m_AddressId As IdValue
        <DataField("doing_business_as"), DataMember(Name:="DoingBusinessAs", EmitDefaultValue:=False)>
        Protected m_DoingBusinessAs As String
        <DataField("description_of_operations"), DataMember(Name:="DescriptionOfOperations", EmitDefaultValue:=False)>
        Protected m_DescriptionOfOperations As String
        <DataField("naics_code"), DataMember(Name:="NAICS", EmitDefaultValue:=False)>
        Protected m_NAICS As String
        <DataField("sic_code"), DataMember(Name:="SIC", EmitDefaultValue:=False)>
        Protected m_SIC As String
        <DataField("riskgradelookup_id"), DataMember(Name:="RiskGradeLookupId", EmitDefaultValue:=False)>
        Protected m_RiskGradeLookupId As Integer
        <DataField("contactreasontype_id"), DataMember(Name:="ContactReasonTypeId", EmitDefaultValue:=False)>
        Protected m_ContactReasonTypeId As Integer
        <DataField("entitytype_id"), DataMember(Name:="EntityTypeId", EmitDefaultValue:=False)>
        Protected m_EntityTypeId As Integer
        <DataField("other_legal_entity_description"), DataMember(Name:="OtherLegalEntityDescription", EmitDefaultValue:=False)>
        Protected m_OtherLegalEntityDescription As String
        <DataField("health_insurance_claim_number"), DataMember(Name:="HealthInsuranceClaimNumber", EmitDefaultValue:=False)>
        Protected m_HealthInsuranceClaimNumber As String
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer
        <DataField("vendor_birth_date_changed"), DataMember(Name:="VendorBirthDateChanged", EmitDefaultValue:=False)>
        Protected m_VendorBirthDateChanged As Boolean
        <DataField("vendor_dln_changed"), DataMember(Name:="VendorDlnChanged", EmitDefaultValue:=False)>
        Protected m_VendorDlnChanged As Boolean
        <DataField("vendor_taxnum_changed"), DataMember(Name:="VendorTaxnumChanged", EmitDefaultValue:=False)>
        Protected m_VendorTaxnumChanged As Boolean
        <DataField("active_military"), DataMember(Name:="ActiveMilitary", EmitDefaultValue:=False)>
        Protected m_ActiveMilitary As Boolean
        <DataField("best_contact_time_details"), DataMember(Name:="BestTime", EmitDefaultValue:=False)>
        Protected m_BestTime As String
        <DataField("okay_to_call"), DataMember(Name:="OkayToCall", EmitDefaultValue:=False)>
        Protected m_OkayToCall As Boolean
        <DataField("okay_to_email"), DataMember(Name:="OkayToEmail", EmitDefaultValue:=False)>
        Protected m_OkayToEmail As Boolean
        <DataField("okay_to_text"), DataMember(Name:="OkayToText", EmitDefaultValue:=False)>
        Protected m_OkayToText As Boolean
        <DataField("date_business_started"), DataMember(Name:="DateBusinessStarted", EmitDefaultValue:=False)>
        Protected m_DateBusinessStarted As InsDateTime
        <DataField("years_experience"), DataMember(Name:="YearsOfExperience", EmitDefaultValue:=False)>
        Protected m_YearsOfExperience As Byte
        <DataField("lexis_nexis_identifier"), DataMember(Name:="LexisNexisIdentifier", EmitDefaultValue:=False)>
        Protected m_LexisNexisIdentifier As String
        <DataField("has_no_email_address"), DataMember(Name:="HasNoEmailAddress", EmitDefaultValue:=False)>
        Protected m_HasNoEmailAddress As Boolean

#End Region

#Region "  Constructors  "

        Public Sub New()
            m_DisplayName = String.Empty
            m_SortName = String.Empty
            m_TaxNumber = DefaultTaxNumber
            m_UnMaskedTaxNumber = DefaultTaxNumber
            m_UnMaskedDLN = String.Empty
            m_UseLexisNexisMasking = False
            m_DLN = String.Empty
            m_DLStateId = Enums.State.BLANK
            m_FirstName = String.Empty
            m_LastName = String.Empty
            m_MaritalStatusId = -1
            m_MiddleName = String.Empty
            m_PositionTitle = String.Empty
            m_PrefixName = String.Empty
            m_Salutation = String.Empty
            m_SexId = -1
            m_SuffixName = String.Empty
            m_TaxPayerId = String.Empty
            m_CommercialName1 = String.Empty
            m_CommercialName2 = String.Empty
            m_CommercialWeb = String.Empty
            m_DoingBusinessAs = String.Empty
            m_DescriptionOfOperations = String.Empty
            m_NAICS = String.Empty
            m_SIC = String.Empty
            m_HealthInsuranceClaimNumber = String.Empty
            m_LexisNexisIdentifier = String.Empty
        End Sub
        Public Sub New(ByVal typeId As NameType)
            Me.New()
            m_TypeId = typeId
        End Sub

#End Region

#Region "  Public Functions  "

        Public Overrides Function IsEqualTo(ByVal o As InsObject) As Boolean
            If IsNew AndAlso IsEmpty Then
                If o Is Nothing OrElse o.IsNew AndAlso o.IsEmpty Then Return True
            End If
            Return MyBase.IsEqualTo(o)
        End Function
#End Region


#Region "  Properties  "

        Public Overrides ReadOnly Property IsEmpty As Boolean
            Get
                If TypeId <> NameType.Commercial Then
                    Return String.IsNullOrEmpty(Me.PrefixName) AndAlso
                       String.IsNullOrEmpty(Me.FirstName) AndAlso
                       String.IsNullOrEmpty(Me.MiddleName) AndAlso
                       String.IsNullOrEmpty(Me.LastName) AndAlso
                       String.IsNullOrEmpty(SuffixName) AndAlso
                       String.IsNullOrEmpty(Me.Salutation) AndAlso
                       IsTaxNumberEmpty() AndAlso
                       Not InsDateTime.IsValid(Me.DLDate) AndAlso
                       SexId <= 0 AndAlso
                       MaritalStatusId <= 0 AndAlso
                       Not InsDateTime.IsValid(Me.BirthDate) AndAlso
                       CInt(Me.DLStateId) <= 0
                Else
                    Return String.IsNullOrEmpty(Me.CommercialName1) AndAlso
                    String.IsNullOrEmpty(Me.CommercialName2)
                End If
            End Get
        End Property
        Public Overloads ReadOnly Property IsEmpty(ByVal decryptedTaxNum As String) As Boolean
            Get
                If TypeId <> NameType.Commercial Then
                    Return String.IsNullOrEmpty(Me.PrefixName) AndAlso
                       String.IsNullOrEmpty(Me.FirstName) AndAlso
                       String.IsNullOrEmpty(Me.MiddleName) AndAlso
                       String.IsNullOrEmpty(Me.LastName) AndAlso
                       String.IsNullOrEmpty(Me.SuffixName) AndAlso
                       String.IsNullOrEmpty(Me.Salutation) AndAlso
                       IsTaxNumberEmpty(decryptedTaxNum) AndAlso
                       Not InsDateTime.IsValid(Me.DLDate) AndAlso
                       Me.SexId <= 0 AndAlso
                       Me.MaritalStatusId <= 0 AndAlso
                       Not InsDateTime.IsValid(Me.BirthDate) AndAlso
                       CInt(Me.DLStateId) <= 0
                Else
                    Return String.IsNullOrEmpty(Me.CommercialName1) AndAlso
                    String.IsNullOrEmpty(Me.CommercialName2)
                End If
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return DisplayName
        End Function

        Public ReadOnly Property DisplayName() As String
            Get
                If String.IsNullOrEmpty(m_DisplayName) Then
                    BuildDisplayName()
                End If
                Return m_DisplayName
            End Get
        End Property

        Public ReadOnly Property FormattedDisplayName As String
            Get
                Return BuildDisplayName(True)
            End Get
        End Property

        Public ReadOnly Property SortName() As String
            Get
                If String.IsNullOrEmpty(m_SortName) Then
                    BuildSortName()
                End If
                Return m_SortName
            End Get
        End Property

        Public Property NameId As IdValue
            Get
                If m_NameId Is Nothing Then m_NameId = New IdValue
                Return m_NameId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property NameNum As IdValue
            Get
                If m_NameNum Is Nothing Then m_NameNum = New IdValue
                Return m_NameNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_NameNum, value, "NameNum", True)
            End Set
        End Property

        Public Property NameAddressSourceId As NameAddressSource
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As NameAddressSource)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property TaxNumber() As String
            Get
                If String.IsNullOrEmpty(m_TaxNumber) Then
                    m_TaxNumber = DefaultTaxNumber
                End If
                Return m_TaxNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_TaxNumber, Value, "TaxNumber", True)
            End Set
        End Property

        Public Property UnMaskedTaxNumber() As String
            Get
                If String.IsNullOrEmpty(m_UnMaskedTaxNumber) Then
                    m_UnMaskedTaxNumber = DefaultTaxNumber
                End If
                Return m_UnMaskedTaxNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_UnMaskedTaxNumber, Value, "TaxNumber", True)
            End Set
        End Property

        Public Property TaxTypeId() As TaxType
            Get
                If m_TaxTypeId <> TaxType.SSN _
                        AndAlso m_TaxTypeId <> TaxType.FEIN Then
                    m_TaxTypeId = TaxType.SSN
                End If
                Return m_TaxTypeId
            End Get
            Set(ByVal Value As TaxType)
                SetFieldValue(m_TaxTypeId, Value, "TaxTypeId", True)
            End Set
        End Property

        Public Property TypeId() As Integer
            Get
                Return m_TypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_TypeId, Value, "TypeId", True)
                BuildSortName()
                BuildDisplayName()
            End Set
        End Property

        Public Property BirthDate() As InsDateTime
            Get
                Return m_BirthDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_BirthDate, Value, "BirthDate", True)
            End Set
        End Property

        Public Property UnMaskedBirthDate() As InsDateTime
            Get
                Return m_UnMaskedBirthDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_UnMaskedBirthDate, Value, "UnMaskedBirthDate", True)
            End Set
        End Property
        Public Property UnMaskedDLN() As String
            Get
                If Not String.IsNullOrEmpty(m_UnMaskedDLN) Then
                    Return m_UnMaskedDLN.Trim
                Else
                    Return m_UnMaskedDLN
                End If
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_UnMaskedDLN, Value, "UnMaskedDLN", True)
            End Set
        End Property

        Public Property UseLexisNexisMasking() As Boolean
            Get
                Return m_UseLexisNexisMasking
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_UseLexisNexisMasking, Value, "UseLexisNexisMasking", True)
            End Set
        End Property

        Public Property DLN() As String
            Get
                If Not String.IsNullOrEmpty(m_DLN) Then
                    Return m_DLN.Trim
                Else
                    Return m_DLN
                End If
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DLN, Value, "DLN", True)
            End Set
        End Property

        Public Property DLDate() As InsDateTime
            Get
                Return m_DLDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_DLDate, Value, "DLDate", True)
            End Set
        End Property

        Public Property DLExpDate() As InsDateTime
            Get
                Return m_DLExpDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_DLExpDate, Value, "DLExpDate", True)
            End Set
        End Property

        Public Property DLStateId() As Enums.State
            Get
                Return m_DLStateId
            End Get
            Set(ByVal Value As Enums.State)
                SetFieldValue(m_DLStateId, Value, "DLStateId", True)
            End Set
        End Property

        Public Property FirstName() As String
            Get
                If Not String.IsNullOrEmpty(m_FirstName) Then
                    Return m_FirstName.Trim
                Else
                    Return m_FirstName
                End If
            End Get
            Set(ByVal value As String)
                If Not value Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    value = RemoveControlChar(value.Trim)
                End If
                SetFieldValue(m_FirstName, value, "FirstName", True)
                BuildSortName()
                BuildDisplayName()
            End Set
        End Property

        Public Property LastName() As String
            Get
                If Not String.IsNullOrEmpty(m_LastName) Then
                    Return m_LastName.Trim
                Else
                    Return m_LastName
                End If
            End Get
            Set(ByVal value As String)
                If Not value Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    value = RemoveControlChar(value.Trim)
                End If
                SetFieldValue(m_LastName, value, "LastName", True)
                BuildSortName()
                BuildDisplayName()
            End Set
        End Property

        Public Property MaritalStatusId() As Integer
            Get
                Return m_MaritalStatusId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_MaritalStatusId, Value, "MaritalStatusId", True)
            End Set
        End Property

        Public Property MiddleName() As String
            Get
                If Not String.IsNullOrEmpty(m_MiddleName) Then
                    Return m_MiddleName.Trim
                Else
                    Return m_MiddleName
                End If
            End Get
            Set(ByVal value As String)
                If Not value Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    value = RemoveControlChar(value.Trim)
                End If
                SetFieldValue(m_MiddleName, value, "MiddleName", True)
                BuildSortName()
                BuildDisplayName()
            End Set
        End Property

        Public Property PositionTitle() As String
            Get
                If Not String.IsNullOrEmpty(m_PositionTitle) Then
                    Return m_PositionTitle.Trim
                Else
                    Return m_PositionTitle
                End If
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PositionTitle, Value, "PositionTitle", True)
            End Set
        End Property

        Public Property PrefixName() As String
            Get
                If Not String.IsNullOrEmpty(m_PrefixName) Then
                    Return m_PrefixName.Trim
                Else
                    Return m_PrefixName
                End If
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PrefixName, RemoveControlChar(Value), "PrefixName", True)
                BuildDisplayName()
            End Set
        End Property

        Public Property Salutation() As String
            Get
                If Not String.IsNullOrEmpty(m_Salutation) Then
                    Return m_Salutation.Trim
                Else
                    Return m_Salutation
                End If
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Salutation, Value, "Salutation", True)
            End Set
        End Property

        Public Property SexId() As Integer
            Get
                Return m_SexId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_SexId, Value, "SexId", True)
            End Set
        End Property

        Public Property SuffixName() As String
            Get
                If Not String.IsNullOrEmpty(m_SuffixName) Then
                    Return m_SuffixName.Trim
                Else
                    Return m_SuffixName
                End If
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_SuffixName, RemoveControlChar(Value), "SuffixName", True)
                BuildDisplayName()
            End Set
        End Property

        Public Property DisplayNum As Integer
            Get
                Return m_DisplayNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DisplayNum, value, "DisplayNum", True)
            End Set
        End Property

        Public Property TaxPayerId() As String
            Get
                Return m_TaxPayerId
            End Get
            Set(ByVal Value As String)
                If Value <> m_TaxPayerId OrElse m_TaxPayerId Is Nothing Then
                    SetFieldValue(m_TaxPayerId, Value, "TaxPayerId", True)
                End If
            End Set
        End Property

        Public Property CommercialName1() As String
            Get
                If Not String.IsNullOrEmpty(m_CommercialName1) Then
                    Return m_CommercialName1.Trim
                Else
                    Return m_CommercialName1
                End If
            End Get
            Set(ByVal value As String)
                If Not value Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    value = RemoveControlChar(value.Trim)
                End If
                SetFieldValue(m_CommercialName1, value, "CommercialName1", True)
                BuildSortName()
                BuildDisplayName()
            End Set
        End Property
        Public Property CommercialName2() As String
            Get
                If Not String.IsNullOrEmpty(m_CommercialName2) Then
                    Return m_CommercialName2.Trim
                Else
                    Return m_CommercialName2
                End If
            End Get
            Set(ByVal value As String)
                If Not value Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    value = RemoveControlChar(value.Trim)
                End If
                SetFieldValue(m_CommercialName2, value, "CommercialName2", True)
                BuildDisplayName()
            End Set
        End Property

        Public Property CommercialWeb() As String
            Get
                If Not String.IsNullOrEmpty(m_CommercialWeb) Then
                    Return m_CommercialWeb.Trim
                Else
                    Return m_CommercialWeb
                End If
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CommercialWeb, Value, "CommercialWeb", True)
            End Set
        End Property

        Public Property ExternalIdentifier() As String
            Get
                Return m_ExternalIdentifier
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ExternalIdentifier, Value, "ExternalIdentifier", True)
            End Set
        End Property

        Public Property ThirdPartyEntityId() As Integer
            Get
                Return m_ThirdPartyEntityId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ThirdPartyEntityId, Value, "ThirdPartyEntityId", True)
            End Set
        End Property

        Public Property ThirdPartyGroupId() As Integer
            Get
                Return m_ThirdPartyGroupId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ThirdPartyGroupId, Value, "ThirdPartyGroupId", True)
            End Set
        End Property

        Public Property SuspenseAccountId() As Integer
            Get
                Return m_SuspenseAccountId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SuspenseAccountId, value, "SuspenseAccountId", True)
            End Set
        End Property

        Public Property BankAccountId() As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BankAccountId, value, "BankAccountId", True)
            End Set
        End Property
        Public Property AddressId() As IdValue
            Get
                If m_AddressId Is Nothing Then m_AddressId = New IdValue
                Return m_AddressId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_AddressId, Value, "AddressId", True)
            End Set
        End Property
        Public Property DoingBusinessAs() As String
            Get
                Return m_DoingBusinessAs
            End Get
            Set(ByVal Value As String)
                If Not Value Is Nothing AndAlso Not String.IsNullOrEmpty(Value) Then
                    Value = Value.Trim
                End If
                SetFieldValue(m_DoingBusinessAs, Value, "DoingBusinessAs", True)
            End Set
        End Property

        Public Property DescriptionOfOperations() As String
            Get
                Return m_DescriptionOfOperations
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DescriptionOfOperations, Value, "DescriptionOfOperations", True)
            End Set
        End Property

        Public Property NAICS() As String
            Get
                Return m_NAICS
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_NAICS, Value, "NAICS", True)
            End Set
        End Property

        Public Property SIC() As String
            Get
                Return m_SIC
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_SIC, Value, "SIC", True)
            End Set
        End Property

        Public Property RiskGradeLookupId() As Integer
            Get
                Return m_RiskGradeLookupId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RiskGradeLookupId, Value, "RiskGradeLookupId", True)
            End Set
        End Property

        Public Property ContactReasonTypeId() As Integer
            Get
                Return m_ContactReasonTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ContactReasonTypeId, Value, "ContactReasonTypeId", True)
            End Set
        End Property

        Public Property EntityTypeId() As Integer
            Get
                Return m_EntityTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_EntityTypeId, Value, "EntityTypeId", True)
            End Set
        End Property

        Public Property OtherLegalEntityDescription() As String
            Get
                Return m_OtherLegalEntityDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_OtherLegalEntityDescription, Value, "OtherLegalEntityDescription", True)
            End Set
        End Property

        Public Property HealthInsuranceClaimNumber() As String
            Get
                Return m_HealthInsuranceClaimNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_HealthInsuranceClaimNumber, Value, "HealthInsuranceClaimNumber", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property VendorBirthDateChanged() As Boolean
            Get
                Return m_VendorBirthDateChanged
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_VendorBirthDateChanged, Value, "VendorBirthDateChanged", True)
            End Set
        End Property

        Public Property VendorDlnChanged() As Boolean
            Get
                Return m_VendorDlnChanged
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_VendorDlnChanged, Value, "VendorDlnChanged", True)
            End Set
        End Property

        Public Property VendorTaxnumChanged() As Boolean
            Get
                Return m_VendorTaxnumChanged
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_VendorTaxnumChanged, Value, "VendorTaxnumChanged", True)
            End Set
        End Property

        Public Property ActiveMilitary() As Boolean
            Get
                Return m_ActiveMilitary
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ActiveMilitary, Value, "ActiveMilitary", True)
            End Set
        End Property

        Public Property BestTime() As String
            Get
                Return m_BestTime
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_BestTime, Value, "BestTime", True)
            End Set
        End Property

        Public Overridable Property OkayToCall() As Boolean
            Get
                Return m_OkayToCall
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_OkayToCall, Value, "OkayToCall", True)
            End Set
        End Property

        Public Overridable Property OkayToEmail() As Boolean
            Get
                Return m_OkayToEmail
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_OkayToEmail, Value, "OkayToEmail", True)
            End Set
        End Property

        Public Overridable Property OkayToText() As Boolean
            Get
                Return m_OkayToText
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_OkayToText, Value, "OkayToText", True)
            End Set
        End Property


        Public Property DateBusinessStarted() As InsDateTime
            Get
                Return m_DateBusinessStarted
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_DateBusinessStarted, Value, "DateBusinessStarted", True)
            End Set
        End Property
        Public Property YearsOfExperience() As Byte
            Get
                Return m_YearsOfExperience
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_YearsOfExperience, Value, "YearsOfExperience", True)
            End Set
        End Property

        Public Property LexisNexisIdentifier As String
            Get
                Return m_LexisNexisIdentifier
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LexisNexisIdentifier, Value, "LexisNexisIdentifier", True)
            End Set
        End Property

        Public Property HasNoEmailAddress() As Boolean
            Get
                Return m_HasNoEmailAddress
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_HasNoEmailAddress, Value, "HasNoEmailAddress", True)
            End Set
        End Property

#End Region

#Region "  Private Functions  "

        Private Sub BuildSortName()
            If TypeId = NameType.Commercial Then
                m_SortName = CommercialName1
            Else
                Dim sortBuilder As New StringBuilder(80)
                If Not String.IsNullOrEmpty(LastName) Then
                    sortBuilder.Append(LastName & ";")
                End If
                If Not String.IsNullOrEmpty(FirstName) Then
                    sortBuilder.Append(" " & FirstName)
                End If
                If Not String.IsNullOrEmpty(MiddleName) Then
                    sortBuilder.Append(" " & MiddleName)
                End If
                m_SortName = sortBuilder.ToString.Trim
            End If
        End Sub

        Private Sub BuildDisplayName()
            m_DisplayName = BuildDisplayName(False)
        End Sub

        Private Function BuildDisplayName(formatWithNewLineCharacters As Boolean) As String

            Dim nameBuilder As New StringBuilder

            If TypeId = NameType.Commercial Then
                If Not String.IsNullOrEmpty(CommercialName1) Then
                    nameBuilder.Append(CommercialName1)
                End If

                If Not String.IsNullOrEmpty(CommercialName2) Then
                    If formatWithNewLineCharacters Then
                        nameBuilder.Append(Environment.NewLine)
                    End If
                    nameBuilder.Append(" " & CommercialName2)
                End If
            Else
                If Not String.IsNullOrEmpty(PrefixName) AndAlso PrefixName.Trim.Length > 0 Then
                    nameBuilder.Append(PrefixName)
                    nameBuilder.Append(" ")
                End If

                If Not String.IsNullOrEmpty(FirstName) Then
                    nameBuilder.Append(FirstName)
                    nameBuilder.Append(" ")
                End If

                If Not String.IsNullOrEmpty(MiddleName) Then
                    nameBuilder.Append(MiddleName)
                    nameBuilder.Append(" ")
                End If

                nameBuilder.Append(LastName)
                If Not String.IsNullOrEmpty(SuffixName) AndAlso SuffixName.Trim.Length > 0 Then
                    nameBuilder.Append(", ")
                    nameBuilder.Append(SuffixName)
                End If
            End If

            Return nameBuilder.ToString.Trim

        End Function

        Private Function IsTaxNumberEmpty(Optional decryptedTaxNum As String = "") As Boolean
            Dim taxNum = Me.TaxNumber
            If Not String.IsNullOrWhiteSpace(decryptedTaxNum) Then
                taxNum = decryptedTaxNum
            End If
            If String.IsNullOrEmpty(taxNum) Then
                Return True
            Else
                If Not String.IsNullOrEmpty(taxNum) AndAlso taxNum = DefaultTaxNumber Then Return True
            End If
        End Function

#End Region

#Region "  Public Functions  "

        Public Sub Clear()
            Me.BirthDate = InsDateTime.Empty
            Me.DLDate = InsDateTime.Empty
            Me.DLN = String.Empty
            Me.DLStateId = Enums.State.BLANK
            Me.FirstName = String.Empty
            Me.LastName = String.Empty
            Me.MaritalStatusId = -1
            Me.MiddleName = String.Empty
            Me.PositionTitle = String.Empty
            Me.PrefixName = String.Empty
            Me.Salutation = String.Empty
            Me.SexId = -1
            Me.SuffixName = String.Empty
            Me.TaxNumber = DefaultTaxNumber
            Me.CommercialName1 = String.Empty
            Me.CommercialName2 = String.Empty
            Me.CommercialWeb = String.Empty
            Me.DoingBusinessAs = String.Empty
            Me.NAICS = String.Empty
            Me.EntityTypeId = -1
            Me.DescriptionOfOperations = String.Empty
            Me.DateBusinessStarted = InsDateTime.Empty
            Me.YearsOfExperience = 0
            Me.LexisNexisIdentifier = String.Empty
            Me.ExternalIdentifier = String.Empty

            If TypeId = NameType.Commercial Then
                Me.TaxTypeId = TaxType.FEIN
            Else
                Me.TaxTypeId = TaxType.SSN
            End If
        End Sub

        Protected Overridable Function LoadEMails(ByRef ds As DataTable) As Boolean
            If ds IsNot Nothing Then

            End If
            Return True
        End Function


        Protected Overridable Function LoadPhones(ByRef ds As DataTable) As Boolean
            If ds IsNot Nothing Then

            End If
            Return True
        End Function

#End Region

#Region " Serialization Methods "

        'nullify empty data for json compliance
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'strings
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_SortName) Then m_SortName = Nothing
            If String.IsNullOrWhiteSpace(m_UnMaskedDLN) Then m_UnMaskedDLN = Nothing
            If String.IsNullOrWhiteSpace(m_DLN) Then m_DLN = Nothing
            If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
            If String.IsNullOrWhiteSpace(m_MiddleName) Then m_MiddleName = Nothing
            If String.IsNullOrWhiteSpace(m_PositionTitle) Then m_PositionTitle = Nothing
            If String.IsNullOrWhiteSpace(m_PrefixName) Then m_PrefixName = Nothing
            If String.IsNullOrWhiteSpace(m_Salutation) Then m_Salutation = Nothing
            If String.IsNullOrWhiteSpace(m_SuffixName) Then m_SuffixName = Nothing
            If String.IsNullOrWhiteSpace(m_TaxPayerId) Then m_TaxPayerId = Nothing
            If String.IsNullOrWhiteSpace(m_CommercialName1) Then m_CommercialName1 = Nothing
            If String.IsNullOrWhiteSpace(m_CommercialName2) Then m_CommercialName2 = Nothing
            If String.IsNullOrWhiteSpace(m_CommercialWeb) Then m_CommercialWeb = Nothing
            If String.IsNullOrWhiteSpace(m_DoingBusinessAs) Then m_DoingBusinessAs = Nothing
            If String.IsNullOrWhiteSpace(m_DescriptionOfOperations) Then m_DescriptionOfOperations = Nothing
            If String.IsNullOrWhiteSpace(m_NAICS) Then m_NAICS = Nothing
            If String.IsNullOrWhiteSpace(m_SIC) Then m_SIC = Nothing
            If String.IsNullOrWhiteSpace(m_OtherLegalEntityDescription) Then m_OtherLegalEntityDescription = Nothing
            If String.IsNullOrWhiteSpace(m_HealthInsuranceClaimNumber) Then m_HealthInsuranceClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_BestTime) Then m_BestTime = Nothing
            If String.IsNullOrWhiteSpace(m_LexisNexisIdentifier) Then m_LexisNexisIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalIdentifier) Then m_ExternalIdentifier = Nothing
            'dates
            If m_BirthDate.IsEmpty Then m_BirthDate.SetToNothing()
            If m_UnMaskedBirthDate.IsEmpty Then m_UnMaskedBirthDate.SetToNothing()
            If m_DLDate.IsEmpty Then m_DLDate.SetToNothing()
            If m_DateBusinessStarted.IsEmpty Then m_DateBusinessStarted.SetToNothing()

        End Sub
        'renullify back to original state
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'strings
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_SortName Is Nothing Then m_SortName = String.Empty
            If m_UnMaskedDLN Is Nothing Then m_UnMaskedDLN = String.Empty
            If m_DLN Is Nothing Then m_DLN = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_PositionTitle Is Nothing Then m_PositionTitle = String.Empty
            If m_PrefixName Is Nothing Then m_PrefixName = String.Empty
            If m_Salutation Is Nothing Then m_Salutation = String.Empty
            If m_SuffixName Is Nothing Then m_SuffixName = String.Empty
            If m_TaxPayerId Is Nothing Then m_TaxPayerId = String.Empty
            If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
            If m_CommercialName2 Is Nothing Then m_CommercialName2 = String.Empty
            If m_CommercialWeb Is Nothing Then m_CommercialWeb = String.Empty
            If m_DoingBusinessAs Is Nothing Then m_DoingBusinessAs = String.Empty
            If m_DescriptionOfOperations Is Nothing Then m_DescriptionOfOperations = String.Empty
            If m_NAICS Is Nothing Then m_NAICS = String.Empty
            If m_SIC Is Nothing Then m_SIC = String.Empty
            If m_OtherLegalEntityDescription Is Nothing Then m_OtherLegalEntityDescription = String.Empty
            If m_HealthInsuranceClaimNumber Is Nothing Then m_HealthInsuranceClaimNumber = String.Empty
            If m_BestTime Is Nothing Then m_BestTime = String.Empty
            If m_LexisNexisIdentifier Is Nothing Then m_LexisNexisIdentifier = String.Empty
            If m_ExternalIdentifier Is Nothing Then m_ExternalIdentifier = String.Empty
            'dates
            If m_BirthDate.IsNothing Then m_BirthDate.SetToEmpty()
            If m_UnMaskedBirthDate.IsNothing Then m_UnMaskedBirthDate.SetToEmpty()
            If m_DLDate.IsNothing Then m_DLDate.SetToEmpty()
            If m_DateBusinessStarted.IsNothing Then m_DateBusinessStarted.SetToEmpty()

        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'strings
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_SortName Is Nothing Then m_SortName = String.Empty
            If m_UnMaskedDLN Is Nothing Then m_UnMaskedDLN = String.Empty
            If m_DLN Is Nothing Then m_DLN = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_PositionTitle Is Nothing Then m_PositionTitle = String.Empty
            If m_PrefixName Is Nothing Then m_PrefixName = String.Empty
            If m_Salutation Is Nothing Then m_Salutation = String.Empty
            If m_SuffixName Is Nothing Then m_SuffixName = String.Empty
            If m_TaxPayerId Is Nothing Then m_TaxPayerId = String.Empty
            If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
            If m_CommercialName2 Is Nothing Then m_CommercialName2 = String.Empty
            If m_CommercialWeb Is Nothing Then m_CommercialWeb = String.Empty
            If m_DoingBusinessAs Is Nothing Then m_DoingBusinessAs = String.Empty
            If m_DescriptionOfOperations Is Nothing Then m_DescriptionOfOperations = String.Empty
            If m_NAICS Is Nothing Then m_NAICS = String.Empty
            If m_SIC Is Nothing Then m_SIC = String.Empty
            If m_OtherLegalEntityDescription Is Nothing Then m_OtherLegalEntityDescription = String.Empty
            If m_HealthInsuranceClaimNumber Is Nothing Then m_HealthInsuranceClaimNumber = String.Empty
            If m_BestTime Is Nothing Then m_BestTime = String.Empty
            If m_LexisNexisIdentifier Is Nothing Then m_LexisNexisIdentifier = String.Empty
            If m_ExternalIdentifier Is Nothing Then m_ExternalIdentifier = String.Empty
            'dates
            If m_BirthDate.IsNothing Then m_BirthDate.SetToEmpty()
            If m_UnMaskedBirthDate.IsNothing Then m_UnMaskedBirthDate.SetToEmpty()
            If m_DLDate.IsNothing Then m_DLDate.SetToEmpty()
            If m_DateBusinessStarted.IsNothing Then m_DateBusinessStarted.SetToEmpty()

        End Sub

#End Region


    End Class
End Namespace
