Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Links one interface setting to one agency in one environment and holds that agency's value
    ''' for it. The DataTable attribute lists interfaceconfig_id, interfacesettings_id, agency_id
    ''' and environment_id after the table name. agency_id is the column the dynamic link below does
    ''' not have.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "InterfaceConfigSettingsAgencyLink", "", "interfaceconfig_id", "interfacesettings_id", "agency_id", "environment_id")>
    <KnownType(GetType(InterfaceSetting))>
    Public Class InterfaceConfigSettingsAgencyLink
        Inherits InterfaceSettingWithValue

#Region "Primary Key Instance Variables"

        ''' <summary>
        ''' EmitDefaultValue:=False leaves an id of zero out of the message. A missing integer
        ''' member deserializes to zero, so zero still round-trips unchanged.
        ''' </summary>
        <DataField("interfaceconfig_id")>
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigId As Integer

        Public Overrides Property InterfaceConfigId() As Integer
            Get
                Return Me.m_InterfaceConfigId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceConfigId, Value, "InterfaceConfigId", True)
            End Set
        End Property

        <DataField("interfacesettings_id")>
        <DataMember(Name:="InterfaceSettingsId", EmitDefaultValue:=False)>
        Protected m_InterfaceSettingsId As Integer

        Public Overrides Property InterfaceSettingsId() As Integer
            Get
                Return Me.m_InterfaceSettingsId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceSettingsId, Value, "InterfaceSettingsId", True)
            End Set
        End Property

        <DataField("environment_id")>
        <DataMember(Name:="EnvironmentId", EmitDefaultValue:=False)>
        Protected m_EnvironmentId As Integer

        Public Overrides Property EnvironmentId() As Integer
            Get
                Return Me.m_EnvironmentId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_EnvironmentId, Value, "EnvironmentId", True)
            End Set
        End Property

        <DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        ''' <summary>
        ''' AgencyCode is not in the serialization callbacks below. An empty code is written as an
        ''' empty element. A code that is Nothing is left out and arrives as Nothing, because the
        ''' String.Empty initializer does not run on deserialization.
        ''' </summary>
        <DataField("code", True)>
        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
        Protected m_AgencyCode As String = String.Empty

        Public Property AgencyCode() As String
            Get
                Return Me.m_AgencyCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_AgencyCode, Value, "AgencyCode", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' A value of only whitespace does not survive serialization. OnSerializingMethod turns "
        ''' " into Nothing, and afterwards it reads String.Empty on both the sender and the
        ''' receiver.
        ''' </summary>
        <DataField("interfacesettings_value")>
        <DataMember(Name:="Value", EmitDefaultValue:=False)>
        Protected m_Value As String = String.Empty

        Public Overrides Property Value() As String
            Get
                Return Me.m_Value
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Value, Value, "Value", True)
            End Set
        End Property


        <DataField("interfacesettingstype_id", True)>
        <DataMember(Name:="InterfaceSettingsTypeId", EmitDefaultValue:=False)>
        Protected m_InterfaceSettingsTypeId As Integer

        Public Property InterfaceSettingsTypeId() As Integer
            Get
                Return Me.m_InterfaceSettingsTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceSettingsTypeId, Value, "InterfaceSettingsTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' There is no initializer here, so a new object holds Nothing until a setter or one of the
        ''' serialization callbacks assigns it.
        ''' </summary>
        <DataField("dscr", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Description, Value, "Description", True)
            End Set
        End Property


        ''' <summary>
        ''' There is no DataField, so this maps to no column. It is listed in Children below under
        ''' the name "SettingDetail".
        ''' </summary>
        <DataMember(Name:="SettingDetail", EmitDefaultValue:=False)>
        Protected m_SettingDetail As InterfaceSetting

        Public Property SettingDetail() As InterfaceSetting
            Get
                ' Reading the property creates and stores an empty InterfaceSetting directly in
                ' the field, without SetFieldValue. After any read the member is not Nothing, so
                ' EmitDefaultValue:=False no longer leaves it out of the message.
                If Me.m_SettingDetail Is Nothing Then
                    Me.m_SettingDetail = New InterfaceSetting
                End If
                Return Me.m_SettingDetail
            End Get
            Set(ByVal Value As InterfaceSetting)
                Me.SetFieldValue(Of InterfaceSetting)(Me.m_SettingDetail, Value, "SettingDetail", True)
            End Set
        End Property

        <DataField("is_confirmed", True)>
        <DataMember(Name:="IsConfirmed", EmitDefaultValue:=False)>
        Protected m_IsConfirmed As Boolean

        Public Property IsConfirmed() As Boolean
            Get
                Return Me.m_IsConfirmed
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsConfirmed, Value, "IsConfirmed", True)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps the cached list out of binary serialization, and it has no
        ''' DataMember. After either kind of deserialization it is Nothing and the getter rebuilds
        ''' it.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of InterfaceConfigSettingsAgencyLink)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The list is built once per instance from MyBase.Children. SettingDetail is
                ' registered by name with delegates that read and assign the property.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of InterfaceConfigSettingsAgencyLink)(MyBase.Children)
                    m_Children.Add(Of InterfaceSetting)("SettingDetail", Function(x) x.SettingDetail, Sub(x, y) x.SettingDetail = y)
                End If
                Return m_Children
            End Get
        End Property

        'SERIALIZATION/DESERIALIZATION NOTE:
        'If this object was serialized over Document/Literal services, we use an empty string to denote "no value"
        'for performance reasons. When deserializing over Document/Literal services, a default (Nothing) cannot be used.
        '<OnSerializing()> and <OnSerialized()> attributes are called when serializing FROM this object.
        '<OnDeserialized()> is used by the serializer when de-serializing TO this object. 
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Blank and whitespace-only strings become Nothing, so EmitDefaultValue:=False drops
            ' them instead of writing empty elements.
            If String.IsNullOrWhiteSpace(Me.m_Value) Then
                Me.m_Value = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
        End Sub

        'SERIALIZATION/DESERIALIZATION NOTE:
        'If this object was serialized over Document/Literal services, we use an empty string to denote "no value"
        'for performance reasons. When deserializing over Document/Literal services, a default (Nothing) cannot be 
        'used. ALL STRING VALUES MUST BE SET TO AN EMPTY STRING IF THEY ARE EMPTY/NOT SET!
        '<OnSerializing()> and <OnSerialized()> attributes are called when serializing FROM this object.
        '<OnDeserialized()> is used by the serializer when de-serializing TO this object. 
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This runs on the same instance after writing and puts back String.Empty where
            ' OnSerializingMethod set Nothing. The original whitespace is not restored. If
            ' serialization throws before this runs, the fields stay Nothing.
            If Me.m_Value Is Nothing Then
                Me.m_Value = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

        End Sub

        'SERIALIZATION/DESERIALIZATION NOTE:
        'If this object was serialized over Document/Literal services, we use an empty string to denote "no value"
        'for performance reasons. When deserializing over Document/Literal services, a default (Nothing) cannot be 
        'used. ALL STRING VALUES MUST BE SET TO AN EMPTY STRING IF THEY ARE EMPTY/NOT SET!
        '<OnSerializing()> and <OnSerialized()> attributes are called when serializing FROM this object.
        '<OnDeserialized()> is used by the serializer when de-serializing TO this object. 
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' DataContractSerializer runs no constructor or field initializer, so a member left
            ' out of the message arrives as Nothing. This gives callers String.Empty instead.
            If Me.m_Value Is Nothing Then
                Me.m_Value = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
        End Sub
    End Class


    ''' <summary>
    ''' This has the same shape as InterfaceConfigSettingsAgencyLink but without agency_id,
    ''' AgencyCode or IsConfirmed. It holds one value per setting, config and environment.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "InterfaceConfigSettingsDynamicLink", "", "interfaceconfig_id", "interfacesettings_id", "environment_id")>
    <KnownType(GetType(InterfaceSetting))>
    Public Class InterfaceConfigSettingsDynamicLink
        Inherits InterfaceSettingWithValue

#Region "Primary Key Instance Variables"

        ''' <summary>
        ''' Zero ids are left out of the message and come back as zero.
        ''' </summary>
        <DataField("interfaceconfig_id")>
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigId As Integer

        Public Overrides Property InterfaceConfigId() As Integer
            Get
                Return Me.m_InterfaceConfigId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceConfigId, Value, "InterfaceConfigId", True)
            End Set
        End Property

        <DataField("interfacesettings_id")>
        <DataMember(Name:="InterfaceSettingsId", EmitDefaultValue:=False)>
        Protected m_InterfaceSettingsId As Integer

        Public Overrides Property InterfaceSettingsId() As Integer
            Get
                Return Me.m_InterfaceSettingsId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceSettingsId, Value, "InterfaceSettingsId", True)
            End Set
        End Property

        <DataField("environment_id")>
        <DataMember(Name:="EnvironmentId", EmitDefaultValue:=False)>
        Protected m_EnvironmentId As Integer

        Public Overrides Property EnvironmentId() As Integer
            Get
                Return Me.m_EnvironmentId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_EnvironmentId, Value, "EnvironmentId", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' As in the agency link, a whitespace-only value is cleared when serialized and reads
        ''' String.Empty afterwards on both sides.
        ''' </summary>
        <DataField("interfacesettings_value")>
        <DataMember(Name:="Value", EmitDefaultValue:=False)>
        Protected m_Value As String = String.Empty

        Public Overrides Property Value() As String
            Get
                Return Me.m_Value
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Value, Value, "Value", True)
            End Set
        End Property


        <DataField("interfacesettingstype_id", True)>
        <DataMember(Name:="InterfaceSettingsTypeId", EmitDefaultValue:=False)>
        Protected m_InterfaceSettingsTypeId As Integer

        Public Property InterfaceSettingsTypeId() As Integer
            Get
                Return Me.m_InterfaceSettingsTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InterfaceSettingsTypeId, Value, "InterfaceSettingsTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' This starts as Nothing on a new object. Only a setter or the serialization callbacks
        ''' change that.
        ''' </summary>
        <DataField("dscr", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Description, Value, "Description", True)
            End Set
        End Property


        ''' <summary>
        ''' There is no DataField, so this maps to no column. It is reached through the Children
        ''' entry "SettingDetail".
        ''' </summary>
        <DataMember(Name:="SettingDetail", EmitDefaultValue:=False)>
        Protected m_SettingDetail As InterfaceSetting

        ''' <summary>
        ''' Reading the property stores a new empty InterfaceSetting without SetFieldValue. From
        ''' then on the member is non-Nothing and is always written.
        ''' </summary>
        Public Property SettingDetail() As InterfaceSetting
            Get
                If Me.m_SettingDetail Is Nothing Then
                    Me.m_SettingDetail = New InterfaceSetting
                End If
                Return Me.m_SettingDetail
            End Get
            Set(ByVal Value As InterfaceSetting)
                Me.SetFieldValue(Of InterfaceSetting)(Me.m_SettingDetail, Value, "SettingDetail", True)
            End Set
        End Property

        ''' <summary>
        ''' This is excluded from both serializers and is rebuilt lazily after deserialization.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of InterfaceConfigSettingsDynamicLink)
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of InterfaceConfigSettingsDynamicLink)(MyBase.Children)
                    m_Children.Add(Of InterfaceSetting)("SettingDetail", Function(x) x.SettingDetail, Sub(x, y) x.SettingDetail = y)
                End If
                Return m_Children
            End Get
        End Property

        'SERIALIZATION/DESERIALIZATION NOTE:
        'If this object was serialized over Document/Literal services, we use an empty string to denote "no value"
        'for performance reasons. When deserializing over Document/Literal services, a default (Nothing) cannot be used.
        '<OnSerializing()> and <OnSerialized()> attributes are called when serializing FROM this object.
        '<OnDeserialized()> is used by the serializer when de-serializing TO this object. 
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Nothing here lets EmitDefaultValue:=False omit blank strings from the message.
            If String.IsNullOrWhiteSpace(Me.m_Value) Then
                Me.m_Value = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
        End Sub

        'SERIALIZATION/DESERIALIZATION NOTE:
        'If this object was serialized over Document/Literal services, we use an empty string to denote "no value"
        'for performance reasons. When deserializing over Document/Literal services, a default (Nothing) cannot be 
        'used. ALL STRING VALUES MUST BE SET TO AN EMPTY STRING IF THEY ARE EMPTY/NOT SET!
        '<OnSerializing()> and <OnSerialized()> attributes are called when serializing FROM this object.
        '<OnDeserialized()> is used by the serializer when de-serializing TO this object. 
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This restores String.Empty on the sender once writing is done. Whitespace cleared
            ' above stays cleared.
            If Me.m_Value Is Nothing Then
                Me.m_Value = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

        End Sub

        'SERIALIZATION/DESERIALIZATION NOTE:
        'If this object was serialized over Document/Literal services, we use an empty string to denote "no value"
        'for performance reasons. When deserializing over Document/Literal services, a default (Nothing) cannot be 
        'used. ALL STRING VALUES MUST BE SET TO AN EMPTY STRING IF THEY ARE EMPTY/NOT SET!
        '<OnSerializing()> and <OnSerialized()> attributes are called when serializing FROM this object.
        '<OnDeserialized()> is used by the serializer when de-serializing TO this object. 
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Field initializers do not run on deserialization, so omitted strings arrive as
            ' Nothing until this runs.
            If Me.m_Value Is Nothing Then
                Me.m_Value = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
        End Sub
    End Class


    ''' <summary>
    ''' One server environment row. Its three strings get the same blank-to-Nothing-to-Empty
    ''' handling as the link classes.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Environment", "environment_id", "environment_id")>
    Public Class InterfaceEnvironment
        Inherits InsObject

        <DataField("environment_id")>
        <DataMember(Name:="EnvironmentId", EmitDefaultValue:=False)>
        Protected m_EnvironmentId As Integer
        Public Property EnvironmentId() As Integer
            Get
                Return m_EnvironmentId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_EnvironmentId, value, "EnvironmentId", True)
            End Set
        End Property

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty
        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property

        <DataField("file_root_path")>
        <DataMember(Name:="FileRootPath", EmitDefaultValue:=False)>
        Protected m_FileRootPath As String = String.Empty
        Public Property FileRootPath() As String
            Get
                Return Me.m_FileRootPath
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_FileRootPath, value, "FileRootPath", True)
            End Set
        End Property

        <DataField("database_server_name")>
        <DataMember(Name:="DatabaseServerName", EmitDefaultValue:=False)>
        Protected m_DatabaseServerName As String = String.Empty
        Public Property DatabaseServerName() As String
            Get
                Return Me.m_DatabaseServerName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_DatabaseServerName, value, "DatabaseServerName", True)
            End Set
        End Property

        <DataField("is_production")>
        <DataMember(Name:="IsProduction", EmitDefaultValue:=False)>
        Protected m_IsProduction As Boolean
        Public Property IsProduction() As Boolean
            Get
                Return Me.m_IsProduction
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsProduction, value, "IsProduction", True)
            End Set
        End Property

        ''' <summary>
        ''' 1/1/1800 is not Date's default value, so EmitDefaultValue:=False still writes it. The
        ''' receiver gets the sender's date, because this initializer does not run on
        ''' deserialization.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#
        Public Property PCAddedDate() As Date
            Get
                Return Me.m_PCAddedDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of Date)(Me.m_PCAddedDate, value, "PCAddedDate", False)
            End Set
        End Property

        <DataField("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date = #1/1/1800#
        Public Property LastModifiedDate() As Date
            Get
                Return Me.m_LastModifiedDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(Of Date)(Me.m_LastModifiedDate, value, "LastModifiedDate", False)
            End Set
        End Property

        <DataField("is_used", True)>
        <DataMember(Name:="IsUsed", EmitDefaultValue:=False)>
        Protected m_IsUsed As Boolean
        Public Property IsUsed() As Boolean
            Get
                Return Me.m_IsUsed
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsUsed, value, "IsUsed", True)
            End Set
        End Property

        ''' <summary>
        ''' There is no DataField, so Active is carried in the message but maps to no column. False
        ''' is omitted and arrives as False.
        ''' </summary>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean
        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Active, value, "Active", True)
            End Set
        End Property

        ''' <summary>
        ''' A description, file root path or server name of only spaces is sent as absent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_FileRootPath) Then
                Me.m_FileRootPath = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_DatabaseServerName) Then
                Me.m_DatabaseServerName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This puts back String.Empty on the sender after writing. It does not run if
        ''' serialization throws first.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_FileRootPath Is Nothing Then
                Me.m_FileRootPath = String.Empty
            End If

            If Me.m_DatabaseServerName Is Nothing Then
                Me.m_DatabaseServerName = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Omitted strings arrive as Nothing because no initializer runs here. All three are reset
        ''' to String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_FileRootPath Is Nothing Then
                Me.m_FileRootPath = String.Empty
            End If

            If Me.m_DatabaseServerName Is Nothing Then
                Me.m_DatabaseServerName = String.Empty
            End If
        End Sub
    End Class
End Namespace
