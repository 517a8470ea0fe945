' Defines the request and reply for loading the full settings of one interface configuration. The
' request identifies it by InterfaceConfigId and InterfaceTypeId. The reply returns eight separate
' collections: CSLs, states, agencies, settings, environments, setting options, and agency and
' dynamic links. Each reply collection is a private field marked for serialization and exposed
' through a property that creates an empty collection on first read, so what goes on the wire can
' differ from what callers see in memory.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace StaticDataManager.LoadInterfaceConfigSettingsInfo
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The field, not the property, is the data member, under the wire name InterfaceConfigId.
        ''' A value of 0 is omitted and still arrives as 0.
        ''' </summary>
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> _
        Private m_InterfaceConfigId As Integer
        Public Property InterfaceConfigId() As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(ByVal value As Integer)
                m_InterfaceConfigId = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized under InterfaceTypeId. As with InterfaceConfigId, 0 is the default and is not
        ''' written to the message.
        ''' </summary>
        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)> _
        Private m_InterfaceTypeId As Integer
        Public Property InterfaceTypeId() As Integer
            Get
                Return m_InterfaceTypeId
            End Get
            Set(ByVal value As Integer)
                m_InterfaceTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType adds InterfaceConfigCSL to the types the data contract serializer accepts when
    ''' reading this reply.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceConfigCSL))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data elements "
        ''' <summary>
        ''' Each collection field stays Nothing until its property is read or set. A Nothing field
        ''' is left out of the message, while a collection that was created but left empty is
        ''' written as an empty element.
        ''' </summary>
        <DataMember(Name:="InterfaceConfigCSL", EmitDefaultValue:=False)> _
        Private m_InterfaceConfigCSL As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigCSL)

        <DataMember(Name:="InterfaceConfigState", EmitDefaultValue:=False)> _
        Private m_InterfaceConfigState As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigState)

        <DataMember(Name:="InterfaceConfigAgency", EmitDefaultValue:=False)> _
        Private m_InterfaceConfigAgency As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigAgency)

        <DataMember(Name:="InterfaceConfigSettings", EmitDefaultValue:=False)> _
        Private m_InterfaceConfigSettings As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettings)

        ''' <summary>
        ''' Environments travel under the plural wire name InterfaceEnvironments, which matches the
        ''' property name rather than the element type.
        ''' </summary>
        <DataMember(Name:="InterfaceEnvironments", EmitDefaultValue:=False)> _
        Private m_InterfaceEnvironments As Objects.InsCollection(Of Objects.ThirdParty.InterfaceEnvironment)

        <DataMember(Name:="InterfaceSettingsOptions", EmitDefaultValue:=False)> _
        Private m_InterfaceSettingsOptions As Objects.InsCollection(Of Objects.ThirdParty.InterfaceSettingsOptions)

        <DataMember(Name:="InterfaceSettingsAgencyLink", EmitDefaultValue:=False)> _
        Private m_InterfaceSettingsAgencyLink As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettingsAgencyLink)

        <DataMember(Name:="InterfaceSettingsDynamicLink", EmitDefaultValue:=False)> _
        Private m_InterfaceSettingsDynamicLink As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettingsDynamicLink)
#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region " Properties "
        ''' <summary>
        ''' All eight properties share this getter pattern: a Nothing field is replaced by a new
        ''' empty InsCollection before it is returned, so callers can add items without a null
        ''' check. For example, reading InterfaceConfigCSL.Count on a fresh reply gives 0, and as a
        ''' side effect the element is then written as an empty collection.
        ''' </summary>
        Public Property InterfaceConfigCSL() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigCSL)
            Get
                If (m_InterfaceConfigCSL Is Nothing) Then m_InterfaceConfigCSL = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigCSL)()
                Return m_InterfaceConfigCSL
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigCSL))
                ' Assigning Nothing is allowed, and the next read replaces it with an empty
                ' collection.
                m_InterfaceConfigCSL = value
            End Set
        End Property


        Public Property InterfaceConfigState() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigState)
            Get
                If (m_InterfaceConfigState Is Nothing) Then m_InterfaceConfigState = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigState)()
                Return m_InterfaceConfigState
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigState))
                m_InterfaceConfigState = value
            End Set
        End Property

        Public Property InterfaceConfigAgency() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigAgency)
            Get
                If (m_InterfaceConfigAgency Is Nothing) Then m_InterfaceConfigAgency = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigAgency)()
                Return m_InterfaceConfigAgency
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigAgency))
                m_InterfaceConfigAgency = value
            End Set
        End Property


        Public Property InterfaceConfigSettings() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettings)
            Get
                If (m_InterfaceConfigSettings Is Nothing) Then m_InterfaceConfigSettings = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettings)()
                Return m_InterfaceConfigSettings
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettings))
                m_InterfaceConfigSettings = value
            End Set
        End Property

        ''' <summary>
        ''' After deserialization, any collection missing from the message is Nothing in its field,
        ''' because the serializer skips the constructor; this getter fills that gap.
        ''' </summary>
        Public Property InterfaceEnvironments() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceEnvironment)
            Get
                If (m_InterfaceEnvironments Is Nothing) Then m_InterfaceEnvironments = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceEnvironment)()
                Return m_InterfaceEnvironments
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceEnvironment))
                m_InterfaceEnvironments = value
            End Set
        End Property


        Public Property InterfaceSettingsOptions() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceSettingsOptions)
            Get
                If (m_InterfaceSettingsOptions Is Nothing) Then m_InterfaceSettingsOptions = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceSettingsOptions)()
                Return m_InterfaceSettingsOptions
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceSettingsOptions))
                m_InterfaceSettingsOptions = value
            End Set
        End Property


        Public Property InterfaceSettingsAgencyLink() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettingsAgencyLink)
            Get
                If (m_InterfaceSettingsAgencyLink Is Nothing) Then m_InterfaceSettingsAgencyLink = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettingsAgencyLink)()
                Return m_InterfaceSettingsAgencyLink
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettingsAgencyLink))
                m_InterfaceSettingsAgencyLink = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores the caller's instance, so later changes the caller makes to that
        ''' collection show up in this reply.
        ''' </summary>
        Public Property InterfaceSettingsDynamicLink() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettingsDynamicLink)
            Get
                If (m_InterfaceSettingsDynamicLink Is Nothing) Then m_InterfaceSettingsDynamicLink = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettingsDynamicLink)()
                Return m_InterfaceSettingsDynamicLink
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigSettingsDynamicLink))
                m_InterfaceSettingsDynamicLink = value
            End Set
        End Property
#End Region

#Region " On Serializing "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class

    <MessageContract(WrapperName:="LoadInterfaceConfigSettingsInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadInterfaceConfigSettingsInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
