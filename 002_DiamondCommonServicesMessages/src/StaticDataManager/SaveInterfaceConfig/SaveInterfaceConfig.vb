' Defines the messages for saving one interface configuration. The request carries the edited
' InterfaceConfig together with three collections of CSL, state and agency entries marked as
' deleted, so removals travel with the saved config. The reply adds nothing beyond
' ResponseDataBase. All four request members are fields serialized directly, behind properties
' that create empty objects on first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace StaticDataManager.SaveInterfaceConfig
    <DataContract()> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceConfig))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "

        ''' <summary>
        ''' Config stays Nothing, and is left out of the message, until its property is read or
        ''' assigned.
        ''' </summary>
        <DataMember(Name:="Config", EmitDefaultValue:=False)> _
        Private m_Config As Objects.ThirdParty.InterfaceConfig

        ''' <summary>
        ''' The three Deleted collections follow the same rule: any left untouched are not written,
        ''' and a receiver reading them gets empty collections.
        ''' </summary>
        <DataMember(Name:="DeletedCSLs", EmitDefaultValue:=False)> _
        Private m_DeletedCSLs As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigCSL)

        <DataMember(Name:="DeletedStates", EmitDefaultValue:=False)> _
        Private m_DeletedStates As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigState)

        <DataMember(Name:="DeletedAgencies", EmitDefaultValue:=False)> _
        Private m_DeletedAgencies As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigAgency)
#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Reading Config on a fresh request creates a blank InterfaceConfig, which is then
        ''' serialized. Code that only needs to check whether a config exists should not read this
        ''' property, because the read itself creates one and the request then carries it.
        ''' </summary>
        Public Property Config() As Objects.ThirdParty.InterfaceConfig
            Get
                If (m_Config Is Nothing) Then m_Config = New Objects.ThirdParty.InterfaceConfig()
                Return m_Config
            End Get
            Set(ByVal value As Objects.ThirdParty.InterfaceConfig)
                m_Config = value
            End Set
        End Property

        ''' <summary>
        ''' Each Deleted property returns the stored collection, creating it if it is Nothing. For
        ''' example, adding one CSL to DeletedCSLs on a new request creates that collection and
        ''' sends it with one item, while DeletedStates stays unsent.
        ''' </summary>
        Public Property DeletedCSLs() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigCSL)
            Get
                If (m_DeletedCSLs Is Nothing) Then m_DeletedCSLs = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigCSL)()
                Return m_DeletedCSLs
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigCSL))
                m_DeletedCSLs = value
            End Set
        End Property

        Public Property DeletedStates() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigState)
            Get
                If (m_DeletedStates Is Nothing) Then m_DeletedStates = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigState)()
                Return m_DeletedStates
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigState))
                m_DeletedStates = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing clears the member, and the next read recreates an empty collection.
        ''' </summary>
        Public Property DeletedAgencies() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigAgency)
            Get
                If (m_DeletedAgencies Is Nothing) Then m_DeletedAgencies = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigAgency)()
                Return m_DeletedAgencies
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfigAgency))
                m_DeletedAgencies = value
            End Set
        End Property


#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub


        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="SaveInterfaceConfig.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SaveInterfaceConfig.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
