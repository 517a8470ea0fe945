Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    '''<summary>
    '''Contains the setup options for the Interface framework.
    '''</summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "InterfaceConfig", "interfaceconfig_id", New String() {"interfaceconfig_id"}), KnownType(GetType(InterfaceConfigCSL)), KnownType(GetType(InterfaceConfigSettings)), KnownType(GetType(InterfaceVendor)), KnownType(GetType(InterfaceConfigSettingsAgencyLink)), KnownType(GetType(InterfaceConfigSettingsDynamicLink))>
    Partial Public Class InterfaceConfig
        Inherits InsObject

#Region "Variables"
        ''' <summary>
        ''' The primary key.
        ''' </summary>
        <DataField("interfaceconfig_id"), DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigId As Int32

        ''' <summary>
        ''' The InterfaceType Object Id.
        ''' </summary>
        <DataField("interfacetype_id"), DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
        Protected m_InterfaceTypeId As Int32

        ''' <summary>
        ''' Notes on current configuraiton
        ''' </summary>
        <DataField("notes"), DataMember(Name:="Notes", EmitDefaultValue:=False)>
        Protected m_Notes As String

        ''' <summary>
        ''' The date the record was created.
        ''' </summary>
        <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#

        ''' <summary>
        ''' The date the record was last modified.
        ''' </summary>
        <DataField("last_modified_date"), DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date = #1/1/1800#

        ''' <summary>
        ''' Used to specify whether this configuration applies 
        ''' to an implementation of the interface type or the i
        ''' nterface type itself
        ''' </summary>
        <DataMember(Name:="IsImplementation", EmitDefaultValue:=False)>
        Protected m_IsImplementation As Boolean

        ''' <summary>
        ''' The Interface ImplementationType ID
        ''' </summary>
        <DataField("interfacetypeimp_id"), DataMember(Name:="InterfaceTypeImpId", EmitDefaultValue:=False)>
        Protected m_InterfaceTypeImpId As Int32

        ''' <summary>
        ''' Flags whether ot nnot the configuration has been confirmed and can be run
        ''' </summary>
        <DataField("is_confirmed"), DataMember(Name:="IsConfirmed", EmitDefaultValue:=False)>
        Protected m_IsConfirmed As Boolean

        ''' <summary>
        ''' This stores the current detail status code ID
        ''' </summary>
        <DataField("detailstatuscode_id"), DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Int32 = 1

        ''' <summary>
        ''' The encryption key for settings that are encrypted
        ''' </summary>
        <DataField("encryption_key"), DataMember(Name:="EncryptionKey", EmitDefaultValue:=False)>
        Protected m_EncryptionKey As Byte()

        ''' <summary>
        ''' The Interface Type Description from the InterfaceType Object Id.
        ''' </summary>
        <DataField("interfacetype_dscr", True), DataMember(Name:="InterfaceTypeDescription", EmitDefaultValue:=False)>
        Protected m_InterfaceTypeDescription As String = String.Empty

        ''' <summary>
        ''' The InterfaceTypeImp Vendor Object Id from Joining to the InterfaceVendor table.
        ''' </summary>
        <DataField("interfacevendor_id", True), DataMember(Name:="InterfaceVendorId", EmitDefaultValue:=False)>
        Protected m_InterfaceVendorId As Int32

        ''' <summary>
        ''' The InterfaceTypeImp Vendor Description from Joining to the InterfaceVendor table.
        ''' </summary>
        <DataField("interfacevendor_dscr", True), DataMember(Name:="InterfaceVendorDescription", EmitDefaultValue:=False)>
        Protected m_InterfaceVendorDescription As String = String.Empty

        ''' <summary>
        ''' The InterfaceTypeImp Vendor Category Object Id from Joining to the InterfaceVendor table.
        ''' </summary>
        <DataField("interfacecategory_id", True), DataMember(Name:="InterfaceCategoryId", EmitDefaultValue:=False)>
        Protected m_InterfaceCategoryId As Int32

        ''' <summary>
        ''' The InterfaceTypeImp Vendor Category Description from Joining to the InterfaceVendor table.
        ''' </summary>
        <DataField("interfacecategory_dscr", True), DataMember(Name:="InterfaceCategoryDescription", EmitDefaultValue:=False)>
        Protected m_InterfaceCategoryDescription As String = String.Empty

        ''' <summary>
        ''' Contains th einterface implemenation/vendor
        ''' </summary>
        <DataMember(Name:="InterfaceVendor", EmitDefaultValue:=False)>
        Protected m_InterfaceVendor As ThirdParty.InterfaceVendor

        ''' <summary>
        ''' Specifies whether or not the current configuration has been confirmed to the QA database
        ''' </summary>
        <DataMember(Name:="IsInactiveEnvironmentConfirmed", EmitDefaultValue:=False)>
        Protected m_IsInactiveEnvironmentConfirmed As Boolean
#End Region

#Region "Constructor"

#End Region

#Region "Properties"
        ''' <summary>
        ''' The primary key.
        ''' </summary>
        Public Property InterfaceConfigId() As Int32
            Get
                Return m_InterfaceConfigId
            End Get
            Set
                SetFieldValue(m_InterfaceConfigId, Value, "InterfaceConfigId", True)
            End Set
        End Property

        ''' <summary>
        ''' The InterfaceType Object Id.
        ''' </summary>
        Public Property InterfaceTypeId() As Int32
            Get
                Return m_InterfaceTypeId
            End Get
            Set
                SetFieldValue(m_InterfaceTypeId, Value, "InterfaceTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Notes on current configuraiton
        ''' </summary>
        Public Property Notes() As String
            Get
                Return m_Notes
            End Get
            Set(value As String)
                SetFieldValue(m_Notes, value, "Notes", True)
            End Set
        End Property

        ''' <summary>
        ''' The date the record was created.
        ''' </summary>
        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set
                SetFieldValue(m_PCAddedDate, Value, "PCAddedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' The date the record was last modified.
        ''' </summary>
        Public Property LastModifiedDate() As Date
            Get
                Return m_LastModifiedDate
            End Get
            Set
                SetFieldValue(m_LastModifiedDate, Value, "LastModifiedDate", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CSLs", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigCSLs As InsCollection(Of InterfaceConfigCSL)
        ''' <summary>
        ''' Contains the CSL listings
        ''' </summary>
        Public Property CSLs() As InsCollection(Of InterfaceConfigCSL)
            Get
                ' The getter never returns Nothing. When no collection is held, a new empty one is
                ' created and kept in the field, so even a read-only access on a new object leaves
                ' a collection behind.
                If m_InterfaceConfigCSLs Is Nothing Then
                    m_InterfaceConfigCSLs = New InsCollection(Of InterfaceConfigCSL)()
                End If
                Return m_InterfaceConfigCSLs
            End Get
            Set
                SetFieldValue(m_InterfaceConfigCSLs, Value, "CSLs", True)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="States", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigStates As InsCollection(Of InterfaceConfigState)
        ''' <summary>
        ''' Contains the state listings
        ''' </summary>
        Public Property States() As InsCollection(Of InterfaceConfigState)
            Get
                If m_InterfaceConfigStates Is Nothing Then
                    m_InterfaceConfigStates = New InsCollection(Of InterfaceConfigState)()
                End If
                Return m_InterfaceConfigStates
            End Get
            Set
                SetFieldValue(m_InterfaceConfigStates, Value, "States", True)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Agencies", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigAgencies As InsCollection(Of InterfaceConfigAgency)
        ''' <summary>
        ''' Contains the agency listings
        ''' </summary>
        Public Property Agencies() As InsCollection(Of InterfaceConfigAgency)
            Get
                If m_InterfaceConfigAgencies Is Nothing Then
                    m_InterfaceConfigAgencies = New InsCollection(Of InterfaceConfigAgency)()
                End If
                Return m_InterfaceConfigAgencies
            End Get
            Set
                SetFieldValue(m_InterfaceConfigAgencies, Value, "Agencies", True)
            End Set
        End Property

#Region "Setting Collections"
        <System.Runtime.Serialization.DataMember(Name:="Settings", EmitDefaultValue:=False)>
        Protected m_Settings As InsCollection(Of InterfaceConfigSettings)
        ''' <summary>
        ''' Contains the settings information for the configuration
        ''' </summary>
        Public Property Settings() As InsCollection(Of InterfaceConfigSettings)
            Get
                ' Settings follows the same rule. A new, empty collection is created and stored on
                ' the first read whenever none is held.
                If m_Settings Is Nothing Then
                    m_Settings = New InsCollection(Of InterfaceConfigSettings)
                End If
                Return m_Settings
            End Get
            Set
                Me.SetFieldValue(m_Settings, Value, "Settings", True)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="AgencySettings", EmitDefaultValue:=False)>
        Protected m_AgencySettings As InsCollection(Of InterfaceConfigSettingsAgencyLink)
        ''' <summary>
        ''' Contains the settings information
        ''' </summary>
        Public Property AgencySettings() As InsCollection(Of InterfaceConfigSettingsAgencyLink)
            Get
                ' AgencySettings follows the same rule, so reading it on a new object creates and
                ' keeps an empty collection.
                If m_AgencySettings Is Nothing Then
                    m_AgencySettings = New InsCollection(Of InterfaceConfigSettingsAgencyLink)
                End If
                Return m_AgencySettings
            End Get
            Set
                Me.SetFieldValue(m_AgencySettings, Value, "AgencySettings", True)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="DynamicSettings", EmitDefaultValue:=False)>
        Protected m_DynamicSettings As InsCollection(Of InterfaceConfigSettingsDynamicLink)
        ''' <summary>
        ''' Contains the settings information
        ''' </summary>
        Public Property DynamicSettings() As InsCollection(Of InterfaceConfigSettingsDynamicLink)
            Get
                ' DynamicSettings follows the same rule, so reading it on a new object creates and
                ' keeps an empty collection.
                If m_DynamicSettings Is Nothing Then
                    m_DynamicSettings = New InsCollection(Of InterfaceConfigSettingsDynamicLink)
                End If
                Return m_DynamicSettings
            End Get
            Set
                Me.SetFieldValue(m_DynamicSettings, Value, "DynamicSettings", True)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Used to specify whether this configuration applies 
        ''' to an implementation of the interface type or the i
        ''' nterface type itself
        ''' </summary>
        Public ReadOnly Property IsImplementation() As Boolean
            Get
                ' This value is derived only from InterfaceTypeImpId and does not read the
                ' m_IsImplementation field. An id of 0 or any negative number gives False, and an
                ' id of 7 gives True.
                Return InterfaceTypeImpId > 0
            End Get
        End Property

        ''' <summary>
        ''' The Interface ImplementationType ID
        ''' </summary>
        Public Property InterfaceTypeImpId() As Int32
            Get
                Return m_InterfaceTypeImpId
            End Get
            Set
                SetFieldValue(m_InterfaceTypeImpId, Value, "InterfaceTypeImpId", True)
            End Set
        End Property

        ''' <summary>
        ''' Flags whether ot nnot the configuration has been confirmed and can be run
        ''' </summary>
        Public Property IsConfirmed() As Boolean
            Get
                Return m_IsConfirmed
            End Get
            Set
                SetFieldValue(m_IsConfirmed, Value, "IsConfirmed", True)
            End Set
        End Property

        ''' <summary>
        ''' This stores the current detail status code ID
        ''' </summary>
        Public Property DetailStatusCodeId() As Int32
            Get
                Return m_DetailStatusCodeId
            End Get
            Set
                SetFieldValue(m_DetailStatusCodeId, Value, "DetailStatusCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The encryption key
        ''' </summary>
        Public Property EncryptionKey() As Byte()
            Get
                ' The stored array itself is returned, not a copy. Changing its bytes changes this
                ' object's key directly, without going through SetFieldValue.
                Return m_EncryptionKey
            End Get
            Set
                SetFieldValue(m_EncryptionKey, Value, "EncryptionKey", True)
            End Set
        End Property

        ''' <summary>
        ''' The Interface Type Description from the InterfaceType Object Id.
        ''' </summary>
        Public Property InterfaceTypeDescription() As String
            Get
                Return m_InterfaceTypeDescription
            End Get
            Set
                SetFieldValue(m_InterfaceTypeDescription, Value, "InterfaceTypeDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' The InterfaceTypeImp Vendor Object Id from Joining to the InterfaceVendor table.
        ''' </summary>
        Public Property InterfaceVendorId() As Int32
            Get
                Return m_InterfaceVendorId
            End Get
            Set
                SetFieldValue(m_InterfaceVendorId, Value, "InterfaceVendorId", True)
            End Set
        End Property

        ''' <summary>
        ''' The InterfaceTypeImp Vendor Description from Joining to the InterfaceVendor table.
        ''' </summary>
        Public Property InterfaceVendorDescription() As String
            Get
                Return m_InterfaceVendorDescription
            End Get
            Set
                SetFieldValue(m_InterfaceVendorDescription, Value, "InterfaceVendorDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' The InterfaceTypeImp Vendor Category Object Id from Joining to the InterfaceVendor table.
        ''' </summary>
        Public Property InterfaceCategoryId() As Int32
            Get
                Return m_InterfaceCategoryId
            End Get
            Set
                SetFieldValue(m_InterfaceCategoryId, Value, "InterfaceCategoryId", True)
            End Set
        End Property

        ''' <summary>
        ''' The InterfaceTypeImp Vendor Category Description from Joining to the InterfaceVendor table.
        ''' </summary>
        Public Property InterfaceCategoryDescription() As String
            Get
                Return m_InterfaceCategoryDescription
            End Get
            Set
                SetFieldValue(m_InterfaceCategoryDescription, Value, "InterfaceCategoryDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Contains the vendor object
        ''' </summary>
        Public Property InterfaceVendor() As ThirdParty.InterfaceVendor
            Get
                ' A blank InterfaceVendor is created when none is held, so the getter never
                ' returns Nothing. Once created, it stays in the field and is no longer a default
                ' value, so it is written out when the object is serialized.
                If m_InterfaceVendor Is Nothing Then
                    m_InterfaceVendor = New ThirdParty.InterfaceVendor()
                End If
                Return m_InterfaceVendor
            End Get
            Set
                Me.SetFieldValue(m_InterfaceVendor, Value, "InterfaceVendor", True)
            End Set
        End Property

        ''' <summary>
        ''' Specifies whether or not the current configuration has been confirmed to the QA database
        ''' </summary>
        Public Property IsInactiveEnvironmentConfirmed() As Boolean
            Get
                Return m_IsInactiveEnvironmentConfirmed
            End Get
            Set
                Me.SetFieldValue(m_IsInactiveEnvironmentConfirmed, Value, "IsInactiveEnvironmentConfirmed", True)
            End Set
        End Property

#End Region

#Region "Overrides"
        ''' <summary>
        ''' The related records.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of InterfaceConfig)
        ''' <summary>
        ''' The list is built on first read and then cached for the life of the instance. The field
        ''' is NonSerialized, so a deserialized copy has no list and builds a new one on its first
        ''' read.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of InterfaceConfig)(MyBase.Children)
                    ' Each entry reads and writes through the public property rather than the
                    ' field. Going through these getters therefore creates an empty collection, or
                    ' a blank InterfaceVendor, wherever the field was Nothing.
                    m_Children.Add(Of InsCollection(Of InterfaceConfigCSL))(NameOf(CSLs), Function(x) x.CSLs, Sub(x, y) x.CSLs = y)
                    m_Children.Add(Of InsCollection(Of InterfaceConfigState))(NameOf(States), Function(x) x.States, Sub(x, y) x.States = y)
                    m_Children.Add(Of InsCollection(Of InterfaceConfigAgency))(NameOf(Agencies), Function(x) x.Agencies, Sub(x, y) x.Agencies = y)
                    m_Children.Add(Of InsCollection(Of InterfaceConfigSettings))(NameOf(Settings), Function(x) x.Settings, Sub(x, y) x.Settings = y)
                    m_Children.Add(Of ThirdParty.InterfaceVendor)(NameOf(InterfaceVendor), Function(x) x.InterfaceVendor, Sub(x, y) x.InterfaceVendor = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' processes operations for on-serializing
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Whitespace-only descriptions are set to Nothing so that EmitDefaultValue:=False
            ' leaves them out of the serialized output instead of writing blank strings.
            ' Descriptions with any visible text pass through unchanged.
            If String.IsNullOrWhiteSpace(m_InterfaceTypeDescription) Then m_InterfaceTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_InterfaceVendorDescription) Then m_InterfaceVendorDescription = Nothing
            If String.IsNullOrWhiteSpace(m_InterfaceCategoryDescription) Then m_InterfaceCategoryDescription = Nothing
        End Sub

        ''' <summary>
        ''' processes operations for ON-SERIALIZED
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Once writing is done, the three descriptions go back to String.Empty so the live
            ' object keeps non-null strings. A description that held only whitespace, such as "
            ' ", comes back as String.Empty, not as its original text, so serializing this object
            ' can change its in-memory values.
            If m_InterfaceTypeDescription Is Nothing Then m_InterfaceTypeDescription = String.Empty
            If m_InterfaceVendorDescription Is Nothing Then m_InterfaceVendorDescription = String.Empty
            If m_InterfaceCategoryDescription Is Nothing Then m_InterfaceCategoryDescription = String.Empty
        End Sub

        ''' <summary>
        ''' processes operations for on-deserialized
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' A description left out of the payload stays Nothing after deserializing, because the
            ' String.Empty field initializers are not run for a deserialized instance. This
            ' restores the empty-string default so callers can read the three descriptions without
            ' a null check.
            If m_InterfaceTypeDescription Is Nothing Then m_InterfaceTypeDescription = String.Empty
            If m_InterfaceVendorDescription Is Nothing Then m_InterfaceVendorDescription = String.Empty
            If m_InterfaceCategoryDescription Is Nothing Then m_InterfaceCategoryDescription = String.Empty
        End Sub
#End Region

#Region "Functions"

#End Region

    End Class
End Namespace
