' Defines the messages for loading interface configuration lookup data. The request has no members
' beyond RequestDataBase, and the reply returns four collections: configs, categories, vendors and
' types. Each collection is a serialized private field behind a property that builds an empty
' collection on first read, so a reply never hands Nothing to callers.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace StaticDataManager.LoadInterfaceConfigs
    ''' <summary>
    ''' Nothing beyond the base request is sent, so the request cannot narrow what the reply
    ''' returns.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' The four KnownType entries register with the data contract serializer each element type that
    ''' the reply's collections hold.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceConfig))> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceCategory))> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceVendor))> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceType))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data elements "
        ''' <summary>
        ''' Wire names are singular, matching the properties. A field left Nothing is not written,
        ''' and on the receiving side its property then returns an empty collection.
        ''' </summary>
        <DataMember(Name:="InterfaceConfig", EmitDefaultValue:=False)> _
        Private m_InterfaceConfig As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfig)

        <DataMember(Name:="InterfaceCategory", EmitDefaultValue:=False)> _
        Private m_InterfaceCategory As Objects.InsCollection(Of Objects.ThirdParty.InterfaceCategory)

        <DataMember(Name:="InterfaceVendor", EmitDefaultValue:=False)> _
        Private m_InterfaceVendor As Objects.InsCollection(Of Objects.ThirdParty.InterfaceVendor)

        <DataMember(Name:="InterfaceType", EmitDefaultValue:=False)> _
        Private m_InterfaceType As Objects.InsCollection(Of Objects.ThirdParty.InterfaceType)


#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region " Properties "
        ''' <summary>
        ''' Reading creates and keeps an empty collection when the field is Nothing. Assigning
        ''' Nothing is accepted, and the next read undoes it.
        ''' </summary>
        Public Property InterfaceConfig() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfig)
            Get
                If (m_InterfaceConfig Is Nothing) Then m_InterfaceConfig = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfig)()
                Return m_InterfaceConfig
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceConfig))
                m_InterfaceConfig = value
            End Set
        End Property

        Public Property InterfaceCategory() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceCategory)
            Get
                If (m_InterfaceCategory Is Nothing) Then m_InterfaceCategory = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceCategory)()
                Return m_InterfaceCategory
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceCategory))
                m_InterfaceCategory = value
            End Set
        End Property


        ''' <summary>
        ''' The created collection is stored, so repeated reads return the same instance.
        ''' </summary>
        Public Property InterfaceVendor() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceVendor)
            Get
                If (m_InterfaceVendor Is Nothing) Then m_InterfaceVendor = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceVendor)()
                Return m_InterfaceVendor
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceVendor))
                m_InterfaceVendor = value
            End Set
        End Property

        ''' <summary>
        ''' InterfaceType here is a collection of Objects.ThirdParty.InterfaceType entries, not the
        ''' integer InterfaceType sent in the GetInterfaceSettings request.
        ''' </summary>
        Public Property InterfaceType() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceType)
            Get
                If (m_InterfaceType Is Nothing) Then m_InterfaceType = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceType)()
                Return m_InterfaceType
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceType))
                m_InterfaceType = value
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

    <MessageContract(WrapperName:="LoadInterfaceConfigs.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadInterfaceConfigs.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
