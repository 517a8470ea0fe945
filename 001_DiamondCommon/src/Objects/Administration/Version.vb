Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.Administration

    ''' <summary>
    ''' Product version for one company, state and line of business, mapped to the Version table
    ''' with version_id as its key. The contract name is AdministrationVersion, not the class name.
    ''' Renaming the class leaves the wire format unchanged, but changing that Name does not. Every
    ''' member sets EmitDefaultValue False, so zero ids and False flags are left out of the output
    ''' and read back as the same defaults.
    ''' </summary>
    <Serializable, _
    DataContract(Name:="AdministrationVersion", _
                   Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company_Static", "Version", "version_id", New String() {"version_id"}) _
    >
    Public Class Version
        Inherits Diamond.Common.Objects.InsObject

#Region "Properties"
        ''' <summary>
        ''' The DataMember attribute is on the private field, so the data contract serializer reads
        ''' and writes m_VersionId directly and never calls the property setter. The same holds for
        ''' every member below. version_id is also the key column in the class's DataTable
        ''' attribute, so renaming the column means changing both attributes.
        ''' </summary>
        <DataField("version_id"), DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Int32

        ''' <summary>
        ''' A zero key and a missing key look the same after a round trip. For example, a Version
        ''' sent with VersionId 0 arrives with no VersionId element and reads back as 0.
        ''' </summary>
        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Int32)
                ' The property name is passed as a plain string. Renaming the property without
                ' changing "VersionId" still compiles, and the same holds for every setter in this
                ' class.
                Me.SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' CompanyStateLobId is stored alongside separate CompanyId, StateId and LobId fields. Each
        ''' setter changes only its own field, and nothing in this class keeps the four in step.
        ''' </summary>
        <DataField("companystatelob_id"), DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Int32

        ''' <summary>
        ''' The column is companystatelob_id, but the property and contract member drop the
        ''' underscores. Only the DataField string ties this property to its column.
        ''' </summary>
        Public Property CompanyStateLobId() As Int32
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        ''' <summary>
        ''' StartDate, EndDate, RenewalEffectiveDate and RenewalExpirationDate all pass through the
        ''' three serialization hooks below. An empty value is switched to its nothing state before
        ''' writing, then back to empty after writing and after reading. A new InsDateTime field
        ''' needs the same three steps.
        ''' </summary>
        <DataField("start_date"), DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As Diamond.Common.Objects.InsDateTime

        ''' <summary>
        ''' The hooks run only when the object is serialized or deserialized. An InsDateTime put
        ''' into the nothing state through this setter stays that way until the next write or read.
        ''' </summary>
        Public Property StartDate() As Diamond.Common.Objects.InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                ' The incoming InsDateTime is not tested for empty or nothing here. That
                ' normalization happens only in the three serialization hooks.
                Me.SetFieldValue(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class compares EndDate with StartDate. An end date earlier than the
        ''' start date is stored and sent as given.
        ''' </summary>
        <DataField("end_date"), DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As Diamond.Common.Objects.InsDateTime

        Public Property EndDate() As Diamond.Common.Objects.InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                Me.SetFieldValue(m_EndDate, value, "EndDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The contract name RenEffDate and the column ren_eff_date are both shortened, while the
        ''' property name is spelled out. A consumer that looks for the element named
        ''' RenewalEffectiveDate will not find it in the message.
        ''' </summary>
        <DataField("ren_eff_date"), DataMember(Name:="RenEffDate", EmitDefaultValue:=False)> _
        Private m_RenewalEffectiveDate As Diamond.Common.Objects.InsDateTime

        Public Property RenewalEffectiveDate() As Diamond.Common.Objects.InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                Me.SetFieldValue(m_RenewalEffectiveDate, value, "RenewalEffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' As with RenEffDate, the wire name RenExpDate differs from the property name. No check
        ''' here requires this date to fall after RenewalEffectiveDate.
        ''' </summary>
        <DataField("ren_exp_date"), DataMember(Name:="RenExpDate", EmitDefaultValue:=False)> _
        Private m_RenewalExpirationDate As Diamond.Common.Objects.InsDateTime

        Public Property RenewalExpirationDate() As Diamond.Common.Objects.InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                Me.SetFieldValue(m_RenewalExpirationDate, value, "RenewalExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' String fields start as String.Empty, but that initializer does not run for deserialized
        ''' instances. The reset in OnDeserializedMethod is what keeps these strings from being
        ''' Nothing after a read.
        ''' </summary>
        <DataField("territory_table"), DataMember(Name:="TerritoryTable", EmitDefaultValue:=False)>
        Private m_TerritoryTable As String = String.Empty

        ''' <summary>
        ''' The setter accepts Nothing. The getter then returns Nothing until a serialization hook
        ''' runs, because the hooks are the only code here that turns Nothing into String.Empty. The
        ''' same applies to every string property in this class.
        ''' </summary>
        Public Property TerritoryTable() As String
            Get
                Return m_TerritoryTable
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_TerritoryTable, value, "TerritoryTable", True)
            End Set
        End Property

        ''' <summary>
        ''' This column name, issueautomaticrenewals, has no underscores, unlike most others. The
        ''' DataField strings are written out one by one and do not follow a single naming rule.
        ''' </summary>
        <DataField("issueautomaticrenewals"), DataMember(Name:="IssueAutomaticRenewals", EmitDefaultValue:=False)> _
        Private m_IssueAutomaticRenewals As Boolean

        ''' <summary>
        ''' The getter returns False both for an explicit False and for a message that left the
        ''' member out. A reader cannot tell those two cases apart.
        ''' </summary>
        Public Property IssueAutomaticRenewals() As Boolean
            Get
                Return m_IssueAutomaticRenewals
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_IssueAutomaticRenewals, value, "IssueAutomaticRenewals", True)
            End Set
        End Property

        ''' <summary>
        ''' No range check is made. A negative id is stored and written like any other non-zero
        ''' value, and only 0 is left out of the message.
        ''' </summary>
        <DataField("calcprorata_roundto_id"), DataMember(Name:="CalcProRataRoundToId", EmitDefaultValue:=False)> _
        Private m_CalcProRataRoundToId As Int32

        Public Property CalcProRataRoundToId() As Int32
            Get
                Return m_CalcProRataRoundToId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_CalcProRataRoundToId, value, "CalcProRataRoundToId", True)
            End Set
        End Property

        ''' <summary>
        ''' Like the other lookup ids in this class, this is a bare Int32 with no validation in the
        ''' setter.
        ''' </summary>
        <DataField("shortrateoption_id"), DataMember(Name:="ShortRateOptionId", EmitDefaultValue:=False)> _
        Private m_ShortRateOptionId As Int32

        Public Property ShortRateOptionId() As Int32
            Get
                Return m_ShortRateOptionId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_ShortRateOptionId, value, "ShortRateOptionId", True)
            End Set
        End Property

        ''' <summary>
        ''' This id is set separately from IssueAutomaticRenewals. Nothing here clears it when that
        ''' flag is False, so both values are sent as they stand.
        ''' </summary>
        <DataField("automaticrenewaloptions_id"), DataMember(Name:="AutomaticRenewalOptionsId", EmitDefaultValue:=False)> _
        Private m_AutomaticRenewalOptionsId As Int32

        Public Property AutomaticRenewalOptionsId() As Int32
            Get
                Return m_AutomaticRenewalOptionsId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_AutomaticRenewalOptionsId, value, "AutomaticRenewalOptionsId", True)
            End Set
        End Property

        ''' <summary>
        ''' The value is held as text, so a value such as "007" keeps its leading zeros. It is kept
        ''' apart from StatsBureauId, and neither field updates the other.
        ''' </summary>
        <DataField("statsbureau_number"), DataMember(Name:="StatsBureauNumber", EmitDefaultValue:=False)> _
        Private m_StatsBureauNumber As String = String.Empty

        Public Property StatsBureauNumber() As String
            Get
                Return Me.m_StatsBureauNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_StatsBureauNumber, value, "StatsBureauNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' This id and StatsBureauNumber are set separately. Changing one leaves the other as it
        ''' was.
        ''' </summary>
        <DataField("statsbureau_id"), DataMember(Name:="StatsBureauId", EmitDefaultValue:=False)> _
        Private m_StatsBureauId As Int32

        Public Property StatsBureauId() As Int32
            Get
                Return Me.m_StatsBureauId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Me.m_StatsBureauId, value, "StatsBureauId", True)
            End Set
        End Property

        ''' <summary>
        ''' This id is written only when it is non-zero. It has no tie to StatsBureauId in this
        ''' class.
        ''' </summary>
        <DataField("statsbusinesstype_id"), DataMember(Name:="StatsBusinessTypeId", EmitDefaultValue:=False)> _
        Private m_StatsBusinessTypeId As Int32

        Public Property StatsBusinessTypeId() As Int32
            Get
                Return Me.m_StatsBusinessTypeId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Me.m_StatsBusinessTypeId, value, "StatsBusinessTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is a plain string with no format check. A value of only spaces is dropped when
        ''' writing and comes back as String.Empty, like every string handled by the hooks.
        ''' </summary>
        <DataField("renewal_object"), DataMember(Name:="RenewalObject", EmitDefaultValue:=False)> _
        Private m_RenewalObject As String = String.Empty

        Public Property RenewalObject() As String
            Get
                Return m_RenewalObject
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_RenewalObject, value, "RenewalObject", True)
            End Set
        End Property

        ''' <summary>
        ''' Protected, so a derived class can assign m_Active directly and skip SetFieldValue. The
        ''' same applies to CreateDefault, ExcludeFromNewBusiness, ExcludeFromRenewal and
        ''' LastModifiedDate.
        ''' </summary>
        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=False)> _
        Protected m_Active As Boolean

        ''' <summary>
        ''' Because False is omitted, an inactive version and a message that leaves Active out both
        ''' read back as False.
        ''' </summary>
        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_Active, value, "Active", True)
            End Set
        End Property

        ''' <summary>
        ''' This string is covered by all three hooks, so it is never Nothing after a read.
        ''' </summary>
        <DataField("automatedunderwriting_object"), DataMember(Name:="AutomatedUnderwritingObject", EmitDefaultValue:=False)> _
        Private m_AutomatedUnderwritingObject As String = String.Empty

        Public Property AutomatedUnderwritingObject() As String
            Get
                Return Me.m_AutomatedUnderwritingObject
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_AutomatedUnderwritingObject, value, "AutomatedUnderwritingObject", True)
            End Set
        End Property

        ''' <summary>
        ''' Assembly and class names are held as plain strings. Nothing in this class checks that a
        ''' pair is complete, and a whitespace-only value is sent as absent.
        ''' </summary>
        <DataField("ui_assemblyname"), DataMember(Name:="UiAssemblyName", EmitDefaultValue:=False)>
        Private m_UiAssemblyName As String = String.Empty

        ''' <summary>
        ''' UiAssemblyName and UiClassName are set one at a time. After a read one of them can hold
        ''' text while the other is String.Empty.
        ''' </summary>
        Public Property UiAssemblyName() As String
            Get
                Return Me.m_UiAssemblyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_UiAssemblyName, value, "UiAssemblyName", True)
            End Set
        End Property

        <DataField("ui_classname"), DataMember(Name:="UiClassName", EmitDefaultValue:=False)>
        Private m_UiClassName As String = String.Empty

        Public Property UiClassName() As String
            Get
                Return Me.m_UiClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_UiClassName, value, "UiClassName", True)
            End Set
        End Property

        <DataField("common_assemblyname"), DataMember(Name:="CommonAssemblyName", EmitDefaultValue:=False)>
        Private m_CommonAssemblyName As String = String.Empty

        Public Property CommonAssemblyName() As String
            Get
                Return Me.m_CommonAssemblyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_CommonAssemblyName, value, "CommonAssemblyName", True)
            End Set
        End Property

        <DataField("common_classname"), DataMember(Name:="CommonClassName", EmitDefaultValue:=False)>
        Private m_CommonClassName As String = String.Empty

        ''' <summary>
        ''' The property is spelled CommonClassname, while the field and the contract member use
        ''' CommonClassName. The name handed to SetFieldValue follows the property spelling. VB
        ''' callers ignore the casing, but reflection and case-sensitive languages see
        ''' CommonClassname.
        ''' </summary>
        Public Property CommonClassname() As String
            Get
                ' The getter reads the same field that is serialized as CommonClassName, so only
                ' the property name uses the other casing.
                Return Me.m_CommonClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_CommonClassName, value, "CommonClassname", True)
            End Set
        End Property

        <DataField("business_assemblyname"), DataMember(Name:="BusinessAssemblyName", EmitDefaultValue:=False)>
        Private m_BusinessAssemblyName As String = String.Empty

        Public Property BusinessAssemblyName() As String
            Get
                Return Me.m_BusinessAssemblyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_BusinessAssemblyName, value, "BusinessAssemblyName", True)
            End Set
        End Property

        <DataField("business_classname"), DataMember(Name:="BusinessClassName", EmitDefaultValue:=False)>
        Private m_BusinessClassName As String = String.Empty

        Public Property BusinessClassName() As String
            Get
                Return Me.m_BusinessClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_BusinessClassName, value, "BusinessClassName", True)
            End Set
        End Property

        <DataField("company_assemblyname"), DataMember(Name:="CompanyAssemblyName", EmitDefaultValue:=False)>
        Private m_CompanyAssemblyName As String = String.Empty

        Public Property CompanyAssemblyName() As String
            Get
                Return Me.m_CompanyAssemblyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_CompanyAssemblyName, value, "CompanyAssemblyName", True)
            End Set
        End Property

        <DataField("company_classname"), DataMember(Name:="CompanyClassName", EmitDefaultValue:=False)>
        Private m_CompanyClassName As String = String.Empty

        Public Property CompanyClassName() As String
            Get
                Return Me.m_CompanyClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_CompanyClassName, value, "CompanyClassName", True)
            End Set
        End Property

        <DataField("billing_assemblyname"), DataMember(Name:="BillingAssemblyName", EmitDefaultValue:=False)>
        Private m_BillingAssemblyName As String = String.Empty

        Public Property BillingAssemblyName() As String
            Get
                Return Me.m_BillingAssemblyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_BillingAssemblyName, value, "BillingAssemblyName", True)
            End Set
        End Property

        <DataField("billing_classname"), DataMember(Name:="BillingClassName", EmitDefaultValue:=False)>
        Private m_BillingClassName As String = String.Empty

        Public Property BillingClassName() As String
            Get
                Return Me.m_BillingClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_BillingClassName, value, "BillingClassName", True)
            End Set
        End Property

        ''' <summary>
        ''' BillingFormsClassName has no assembly name field of its own, unlike the other class name
        ''' fields.
        ''' </summary>
        <DataField("billing_forms_classname"), DataMember(Name:="BillingFormsClassName", EmitDefaultValue:=False)>
        Private m_BillingFormsClassName As String = String.Empty

        ''' <summary>
        ''' Like the other strings, a value of only spaces is left out on writing and reads back as
        ''' String.Empty.
        ''' </summary>
        Public Property BillingFormsClassName() As String
            Get
                Return Me.m_BillingFormsClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_BillingFormsClassName, value, "BillingFormsClassName", True)
            End Set
        End Property

        <DataField("print_assemblyname"), DataMember(Name:="PrintAssemblyName", EmitDefaultValue:=False)>
        Private m_PrintAssemblyName As String = String.Empty

        Public Property PrintAssemblyName() As String
            Get
                Return Me.m_PrintAssemblyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_PrintAssemblyName, value, "PrintAssemblyName", True)
            End Set
        End Property

        <DataField("print_classname"), DataMember(Name:="PrintClassName", EmitDefaultValue:=False)>
        Private m_PrintClassName As String = String.Empty

        Public Property PrintClassName() As String
            Get
                Return Me.m_PrintClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_PrintClassName, value, "PrintClassName", True)
            End Set
        End Property

        ''' <summary>
        ''' CreateDefault is a protected field, like Active. Writing it directly from a derived
        ''' class skips the setter, but the value is still serialized because the DataMember
        ''' attribute is on the field.
        ''' </summary>
        <DataField("create_default"), DataMember(Name:="CreateDefault", EmitDefaultValue:=False)>
        Protected m_CreateDefault As Boolean

        Public Property CreateDefault() As Boolean
            Get
                Return Me.m_CreateDefault
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_CreateDefault, value, "CreateDefault", True)
            End Set
        End Property

        ''' <summary>
        ''' GeoCodeAssemblyName and GeoCodeClassName are set one at a time, the same as the other
        ''' assembly and class name pairs.
        ''' </summary>
        <DataField("geocode_assemblyname"), DataMember(Name:="GeoCodeAssemblyName", EmitDefaultValue:=False)>
        Private m_GeoCodeAssemblyName As String = String.Empty

        Public Property GeoCodeAssemblyName() As String
            Get
                Return Me.m_GeoCodeAssemblyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_GeoCodeAssemblyName, value, "GeoCodeAssemblyName", True)
            End Set
        End Property

        <DataField("geocode_classname"), DataMember(Name:="GeoCodeClassName", EmitDefaultValue:=False)>
        Private m_GeoCodeClassName As String = String.Empty

        Public Property GeoCodeClassName() As String
            Get
                Return Me.m_GeoCodeClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_GeoCodeClassName, value, "GeoCodeClassName", True)
            End Set
        End Property

        ''' <summary>
        ''' StatPlanId is an Int32 that is omitted when 0. A reader gets 0 both for "no plan id" and
        ''' for a message without the member.
        ''' </summary>
        <DataField("statplan_id"), DataMember(Name:="StatPlanId", EmitDefaultValue:=False)>
        Private m_StatPlanId As Int32

        Public Property StatPlanId() As Int32
            Get
                Return Me.m_StatPlanId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Me.m_StatPlanId, value, "StatPlanId", True)
            End Set
        End Property

        ''' <summary>
        ''' ExcludeFromNewBusiness and ExcludeFromRenewal are independent. Nothing in this class
        ''' stops both being True at once.
        ''' </summary>
        <DataField("exclude_from_new_business"), DataMember(Name:="ExcludeFromNewBusiness", EmitDefaultValue:=False)>
        Protected m_ExcludeFromNewBusiness As Boolean

        Public Property ExcludeFromNewBusiness() As Boolean
            Get
                Return Me.m_ExcludeFromNewBusiness
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_ExcludeFromNewBusiness, value, "ExcludeFromNewBusiness", True)
            End Set
        End Property

        <DataField("exclude_from_renewal"), DataMember(Name:="ExcludeFromRenewal", EmitDefaultValue:=False)>
        Protected m_ExcludeFromRenewal As Boolean

        Public Property ExcludeFromRenewal() As Boolean
            Get
                Return Me.m_ExcludeFromRenewal
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_ExcludeFromRenewal, value, "ExcludeFromRenewal", True)
            End Set
        End Property

        ''' <summary>
        ''' CompanyId, StateId and LobId are each omitted when 0. A message carrying only
        ''' CompanyStateLobId therefore reads back with all three at 0.
        ''' </summary>
        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Int32

        ''' <summary>
        ''' The setter changes CompanyId only. StateId, LobId and CompanyStateLobId keep their
        ''' values.
        ''' </summary>
        Public Property CompanyId() As Int32
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Me.m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Int32

        Public Property StateId() As Int32
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Me.m_StateId, value, "StateId", True)
            End Set
        End Property

        <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Int32

        Public Property LobId() As Int32
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Me.m_LobId, value, "LobId", True)
            End Set
        End Property

        ''' <summary>
        ''' A Boolean flag, not a version number. False is left out when serialized.
        ''' </summary>
        <DataField("package_version"), DataMember(Name:="PackageVersion", EmitDefaultValue:=False)>
        Private m_PackageVersion As Boolean

        ''' <summary>
        ''' The getter returns False both for an explicit False and for a message that lacks the
        ''' member.
        ''' </summary>
        Public Property PackageVersion() As Boolean
            Get
                Return Me.m_PackageVersion
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_PackageVersion, value, "PackageVersion", True)
            End Set
        End Property

        <DataField("ui_premiumaudit_assemblyname"), DataMember(Name:="UiPremiumAuditAssemblyName", EmitDefaultValue:=False)>
        Private m_UiPremiumAuditAssemblyName As String = String.Empty

        ''' <summary>
        ''' UiPremiumAuditAssemblyName and UiPremiumAuditClassName are the last pair covered by the
        ''' string steps in each hook.
        ''' </summary>
        Public Property UiPremiumAuditAssemblyName() As String
            Get
                Return Me.m_UiPremiumAuditAssemblyName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_UiPremiumAuditAssemblyName, value, "UiPremiumAuditAssemblyName", True)
            End Set
        End Property

        <DataField("ui_premiumaudit_classname"), DataMember(Name:="UiPremiumAuditClassName", EmitDefaultValue:=False)>
        Private m_UiPremiumAuditClassName As String = String.Empty

        Public Property UiPremiumAuditClassName() As String
            Get
                Return Me.m_UiPremiumAuditClassName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Me.m_UiPremiumAuditClassName, value, "UiPremiumAuditClassName", True)
            End Set
        End Property

        <DataField("vehiclelookupdatetype_id"), DataMember(Name:="VehicleLookupDateTypeId", EmitDefaultValue:=False)>
        Private m_VehicleLookupDateTypeId As Int32

        ''' <summary>
        ''' A plain Int32 id with no range check, omitted from the message when 0.
        ''' </summary>
        Public Property VehicleLookupDateTypeId() As Int32
            Get
                Return Me.m_VehicleLookupDateTypeId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Me.m_VehicleLookupDateTypeId, value, "VehicleLookupDateTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' A nullable Date with a non-null initializer. A newly built object therefore holds the
        ''' initializer value, and because that value is not the default for Date?, it is always
        ''' written. An instance read from a message without this member holds Nothing instead. The
        ''' initializer is skipped and none of the hooks touch this field.
        ''' </summary>
        <DataField("last_modified_date"), DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date? = #1/1/1800 12:00:00 AM#

        Public Property LastModifiedDate() As Date?
            Get
                ' The getter can return Nothing, for example after reading a message that lacks
                ' LastModifiedDate. Reading .Value then throws InvalidOperationException, so
                ' callers should test HasValue first.
                Return Me.m_LastModifiedDate
            End Get
            Set(ByVal value As Date?)
                ' This is the only setter in this class that passes False as the last argument to
                ' SetFieldValue. Every other setter passes True.
                Me.SetFieldValue(Me.m_LastModifiedDate, value, "LastModifiedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' EnableAddressVerification and EnableAddressVerificationRenewal are separate flags.
        ''' Setting one does not change the other.
        ''' </summary>
        <DataField("enable_address_verification"), DataMember(Name:="EnableAddressVerification", EmitDefaultValue:=False)>
        Private m_EnableAddressVerification As Boolean

        Public Property EnableAddressVerification() As Boolean
            Get
                Return Me.m_EnableAddressVerification
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_EnableAddressVerification, value, "EnableAddressVerification", True)
            End Set
        End Property

        <DataField("enable_address_verification_renewal"), DataMember(Name:="EnableAddressVerificationRenewal", EmitDefaultValue:=False)>
        Private m_EnableAddressVerificationRenewal As Boolean

        Public Property EnableAddressVerificationRenewal() As Boolean
            Get
                Return Me.m_EnableAddressVerificationRenewal
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_EnableAddressVerificationRenewal, value, "EnableAddressVerificationRenewal", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing. A whitespace-only string becomes Nothing so that
        ''' EmitDefaultValue False leaves it out of the output. String.Empty is not the default for
        ''' String, so an empty string would otherwise be written. The fields are assigned directly,
        ''' not through SetFieldValue. For example, a TerritoryTable of two spaces is not sent, and
        ''' the receiver ends up with String.Empty.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' IsNullOrWhiteSpace is also True for a field that is already Nothing, so the
            ' assignment has no effect in that case. A value with text inside, such as " x ", is
            ' sent with its spaces intact.
            If String.IsNullOrWhiteSpace(Me.m_TerritoryTable) Then
                Me.m_TerritoryTable = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_StatsBureauNumber) Then
                Me.m_StatsBureauNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_RenewalObject) Then
                Me.m_RenewalObject = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_AutomatedUnderwritingObject) Then
                Me.m_AutomatedUnderwritingObject = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_UiAssemblyName) Then
                Me.m_UiAssemblyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_UiClassName) Then
                Me.m_UiClassName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_CommonAssemblyName) Then
                Me.m_CommonAssemblyName = Nothing
            End If

            ' The field is read directly, so the different casing of the CommonClassname property
            ' has no effect here.
            If String.IsNullOrWhiteSpace(Me.m_CommonClassName) Then
                Me.m_CommonClassName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BusinessAssemblyName) Then
                Me.m_BusinessAssemblyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BusinessClassName) Then
                Me.m_BusinessClassName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_CompanyAssemblyName) Then
                Me.m_CompanyAssemblyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_CompanyClassName) Then
                Me.m_CompanyClassName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BillingAssemblyName) Then
                Me.m_BillingAssemblyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_BillingClassName) Then
                Me.m_BillingClassName = Nothing
            End If

            ' BillingFormsClassName has no partner field, but it goes through the same whitespace
            ' test as the paired names.
            If String.IsNullOrWhiteSpace(Me.m_BillingFormsClassName) Then
                Me.m_BillingFormsClassName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PrintAssemblyName) Then
                Me.m_PrintAssemblyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PrintClassName) Then
                Me.m_PrintClassName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_GeoCodeAssemblyName) Then
                Me.m_GeoCodeAssemblyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_GeoCodeClassName) Then
                Me.m_GeoCodeClassName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_UiPremiumAuditAssemblyName) Then
                Me.m_UiPremiumAuditAssemblyName = Nothing
            End If

            ' This is the last string step. Each string check stands alone, so the order of these
            ' blocks has no effect on the result.
            If String.IsNullOrWhiteSpace(Me.m_UiPremiumAuditClassName) Then
                Me.m_UiPremiumAuditClassName = Nothing
            End If

            ' Dates follow the same pattern using InsDateTime's own IsEmpty and SetToNothing. Each
            ' step here must be matched in both of the hooks that follow.
            If Me.m_StartDate.IsEmpty Then
                ' A date that is not empty, such as one holding a real start date, is left alone
                ' and written normally.
                Me.m_StartDate.SetToNothing()
            End If
            ' Each of the four date checks is independent. An empty EndDate does not affect how
            ' StartDate is written.
            If Me.m_EndDate.IsEmpty Then
                Me.m_EndDate.SetToNothing()
            End If
            If Me.m_RenewalEffectiveDate.IsEmpty Then
                Me.m_RenewalEffectiveDate.SetToNothing()
            End If
            If Me.m_RenewalExpirationDate.IsEmpty Then
                Me.m_RenewalExpirationDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and reverses the Nothing assignments made before it, so the sending
        ''' object holds String.Empty again. A whitespace-only value does not come back. A
        ''' TerritoryTable of two spaces ends up as String.Empty in the sender, while a value
        ''' containing other text is left untouched. The fields are assigned directly, so
        ''' SetFieldValue is not called.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Only an Is Nothing test is needed, because the earlier hook turned every whitespace
            ' value into Nothing. A string that was already Nothing before writing also comes back
            ' as String.Empty. If writing throws after OnSerializingMethod, this hook does not run
            ' and those fields stay Nothing.
            If Me.m_TerritoryTable Is Nothing Then
                Me.m_TerritoryTable = String.Empty
            End If

            ' For example, a StatsBureauNumber of one space was Nothing while writing and is
            ' String.Empty again here.
            If Me.m_StatsBureauNumber Is Nothing Then
                Me.m_StatsBureauNumber = String.Empty
            End If

            If Me.m_RenewalObject Is Nothing Then
                Me.m_RenewalObject = String.Empty
            End If

            If Me.m_AutomatedUnderwritingObject Is Nothing Then
                Me.m_AutomatedUnderwritingObject = String.Empty
            End If

            If Me.m_UiAssemblyName Is Nothing Then
                Me.m_UiAssemblyName = String.Empty
            End If

            If Me.m_UiClassName Is Nothing Then
                Me.m_UiClassName = String.Empty
            End If

            If Me.m_CommonAssemblyName Is Nothing Then
                Me.m_CommonAssemblyName = String.Empty
            End If

            ' This resets the field behind the CommonClassname property, so that getter returns
            ' String.Empty afterwards.
            If Me.m_CommonClassName Is Nothing Then
                Me.m_CommonClassName = String.Empty
            End If

            If Me.m_BusinessAssemblyName Is Nothing Then
                Me.m_BusinessAssemblyName = String.Empty
            End If

            If Me.m_BusinessClassName Is Nothing Then
                Me.m_BusinessClassName = String.Empty
            End If

            If Me.m_CompanyAssemblyName Is Nothing Then
                Me.m_CompanyAssemblyName = String.Empty
            End If

            If Me.m_CompanyClassName Is Nothing Then
                Me.m_CompanyClassName = String.Empty
            End If

            If Me.m_BillingAssemblyName Is Nothing Then
                Me.m_BillingAssemblyName = String.Empty
            End If

            If Me.m_BillingClassName Is Nothing Then
                Me.m_BillingClassName = String.Empty
            End If

            ' This step must match the BillingFormsClassName step in OnSerializingMethod, or that
            ' field could stay Nothing in the sender after writing.
            If Me.m_BillingFormsClassName Is Nothing Then
                Me.m_BillingFormsClassName = String.Empty
            End If

            If Me.m_PrintAssemblyName Is Nothing Then
                Me.m_PrintAssemblyName = String.Empty
            End If

            If Me.m_PrintClassName Is Nothing Then
                Me.m_PrintClassName = String.Empty
            End If

            If Me.m_GeoCodeAssemblyName Is Nothing Then
                Me.m_GeoCodeAssemblyName = String.Empty
            End If

            If Me.m_GeoCodeClassName Is Nothing Then
                Me.m_GeoCodeClassName = String.Empty
            End If

            If Me.m_UiPremiumAuditAssemblyName Is Nothing Then
                Me.m_UiPremiumAuditAssemblyName = String.Empty
            End If

            ' This is the last string reset. The date steps that follow do not depend on it.
            If Me.m_UiPremiumAuditClassName Is Nothing Then
                Me.m_UiPremiumAuditClassName = String.Empty
            End If

            ' A date set to nothing before writing is put back to empty. A date that was already
            ' nothing before serializing also ends up empty.
            If Me.m_StartDate.IsNothing Then
                ' A date that still holds a real value is not in the nothing state, so it passes
                ' through unchanged.
                Me.m_StartDate.SetToEmpty()
            End If
            If Me.m_EndDate.IsNothing Then
                Me.m_EndDate.SetToEmpty()
            End If
            If Me.m_RenewalEffectiveDate.IsNothing Then
                Me.m_RenewalEffectiveDate.SetToEmpty()
            End If
            If Me.m_RenewalExpirationDate.IsNothing Then
                Me.m_RenewalExpirationDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. The data contract serializer creates the object without running
        ''' field initializers. Any member missing from the message is therefore left as Nothing,
        ''' and that includes members dropped by OnSerializingMethod. This hook resets each listed
        ''' string to String.Empty, so all of them are non-null once reading ends. A new string
        ''' member must be added here and to both serialization hooks.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' This hook sees values from the message. A field that arrived as text, or as an empty
            ' string, is left alone. Only members that are missing or sent as nil, which the
            ' serializer leaves at Nothing, are reset.
            If Me.m_TerritoryTable Is Nothing Then
                Me.m_TerritoryTable = String.Empty
            End If

            ' A sender that wrote "" or only spaces for StatsBureauNumber sent nothing at all. The
            ' reader therefore gets String.Empty from this line, not from the message.
            If Me.m_StatsBureauNumber Is Nothing Then
                Me.m_StatsBureauNumber = String.Empty
            End If

            If Me.m_RenewalObject Is Nothing Then
                Me.m_RenewalObject = String.Empty
            End If

            If Me.m_AutomatedUnderwritingObject Is Nothing Then
                Me.m_AutomatedUnderwritingObject = String.Empty
            End If

            If Me.m_UiAssemblyName Is Nothing Then
                Me.m_UiAssemblyName = String.Empty
            End If

            If Me.m_UiClassName Is Nothing Then
                Me.m_UiClassName = String.Empty
            End If

            If Me.m_CommonAssemblyName Is Nothing Then
                Me.m_CommonAssemblyName = String.Empty
            End If

            ' After this step, the CommonClassname property never returns Nothing on a freshly
            ' read object.
            If Me.m_CommonClassName Is Nothing Then
                Me.m_CommonClassName = String.Empty
            End If

            If Me.m_BusinessAssemblyName Is Nothing Then
                Me.m_BusinessAssemblyName = String.Empty
            End If

            If Me.m_BusinessClassName Is Nothing Then
                Me.m_BusinessClassName = String.Empty
            End If

            If Me.m_CompanyAssemblyName Is Nothing Then
                Me.m_CompanyAssemblyName = String.Empty
            End If

            If Me.m_CompanyClassName Is Nothing Then
                Me.m_CompanyClassName = String.Empty
            End If

            If Me.m_BillingAssemblyName Is Nothing Then
                Me.m_BillingAssemblyName = String.Empty
            End If

            If Me.m_BillingClassName Is Nothing Then
                Me.m_BillingClassName = String.Empty
            End If

            ' BillingFormsClassName is reset here as well, so it matches the paired names even
            ' though it has no assembly field.
            If Me.m_BillingFormsClassName Is Nothing Then
                Me.m_BillingFormsClassName = String.Empty
            End If

            If Me.m_PrintAssemblyName Is Nothing Then
                Me.m_PrintAssemblyName = String.Empty
            End If

            If Me.m_PrintClassName Is Nothing Then
                Me.m_PrintClassName = String.Empty
            End If

            If Me.m_GeoCodeAssemblyName Is Nothing Then
                Me.m_GeoCodeAssemblyName = String.Empty
            End If

            If Me.m_GeoCodeClassName Is Nothing Then
                Me.m_GeoCodeClassName = String.Empty
            End If

            If Me.m_UiPremiumAuditAssemblyName Is Nothing Then
                Me.m_UiPremiumAuditAssemblyName = String.Empty
            End If

            ' Once this last string step runs, every string member covered by the hooks is
            ' non-null. The date steps that follow do not depend on it.
            If Me.m_UiPremiumAuditClassName Is Nothing Then
                Me.m_UiPremiumAuditClassName = String.Empty
            End If

            ' A date that is absent or arrives in its nothing state is set to empty, so the
            ' nothing state does not survive reading.
            If Me.m_StartDate.IsNothing Then
                ' A StartDate that arrived with a real value is not in the nothing state, so it is
                ' kept as received.
                Me.m_StartDate.SetToEmpty()
            End If
            If Me.m_EndDate.IsNothing Then
                Me.m_EndDate.SetToEmpty()
            End If
            If Me.m_RenewalEffectiveDate.IsNothing Then
                ' A missing RenEffDate element ends up empty here, the same as one that was sent
                ' in its nothing state.
                Me.m_RenewalEffectiveDate.SetToEmpty()
            End If
            If Me.m_RenewalExpirationDate.IsNothing Then
                ' After this last step, each of the four dates is either a real value or empty.
                ' That matches the state OnSerializedMethod leaves in the sender.
                Me.m_RenewalExpirationDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

End Namespace
