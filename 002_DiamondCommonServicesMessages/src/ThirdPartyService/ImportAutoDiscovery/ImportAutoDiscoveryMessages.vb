Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.ImportAutoDiscovery

    ''' <summary>
    ''' Carries the policy image plus the imported drivers and vehicles. Every member is omitted
    ''' when Nothing, zero or False.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.ThirdParty.AutoDiscoveryTransmissionImportedVehicle))>
    <KnownType(GetType(Objects.ThirdParty.AutoDiscoveryTransmissionImportedDriver))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' As with every member here, DataMember is on the field, so serialization bypasses the
        ''' property and the Name argument alone decides the element name on the wire.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image
        ''' <summary>
        ''' No checks: the setter stores whatever it is given, including Nothing, which removes
        ''' PolicyImage from the serialized request.
        ''' </summary>
        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                Me.m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' An empty but non-Nothing collection is not the default value, so it is still written as
        ''' an empty element, unlike Nothing, which is left out entirely.
        ''' </summary>
        <DataMember(Name:="ImportedDrivers", EmitDefaultValue:=False)>
        Private m_ImportedDrivers As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedDriver)
        ''' <summary>
        ''' ImportedDrivers and ImportedVehicles are not created on read. They stay Nothing until
        ''' set or received, so callers must check before use.
        ''' </summary>
        Public Property ImportedDrivers As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedDriver)
            Get
                Return Me.m_ImportedDrivers
            End Get
            Set(ByVal value As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedDriver))
                Me.m_ImportedDrivers = value
            End Set
        End Property

        <DataMember(Name:="ImportedVehicles", EmitDefaultValue:=False)>
        Private m_ImportedVehicles As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedVehicle)
        ''' <summary>
        ''' The item type matches the KnownType registered on the class, so the serializer can
        ''' resolve AutoDiscoveryTransmissionImportedVehicle items. The line continuations only
        ''' split the type name.
        ''' </summary>
        Public Property ImportedVehicles As InsCollection(Of _
                                                          Objects.ThirdParty.AutoDiscoveryTransmissionImportedVehicle
                                                          )
            Get
                Return Me.m_ImportedVehicles
            End Get
            Set(ByVal value As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedVehicle))
                Me.m_ImportedVehicles = value
            End Set
        End Property

        ''' <summary>
        ''' Int32 allows negatives. Any non-zero value, negative included, is written, and only
        ''' exactly 0 is dropped.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Int32
        ''' <summary>
        ''' A zero PackagePartNum is not emitted and arrives as 0.
        ''' </summary>
        Public Property PackagePartNum As Int32
            Get
                Return Me.m_PackagePartNum
            End Get
            Set
                ' This setter uses the implicit Value parameter of Visual Basic, which takes the
                ' property's Int32 type.
                Me.m_PackagePartNum = Value
            End Set
        End Property

        ''' <summary>
        ''' Like PackagePartNum, this relies on the field default on receipt: an omitted element
        ''' leaves m_SystemGenerated False.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean
        Public Property SystemGenerated As Boolean
            Get
                Return Me.m_SystemGenerated
            End Get
            Set
                Me.m_SystemGenerated = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' PolicyImage and Drivers return Nothing when the sender left them out, because nothing here
    ''' creates them.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Policy.Vehicle))>
    <KnownType(GetType(Objects.Policy.Driver))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The response uses the same PolicyImage element name as the request, but it is a separate
        ''' field on a separate contract, so setting one never changes the other.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image
        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                Me.m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' KnownType registers Policy.Driver for this contract, which matches this collection's
        ''' item type.
        ''' </summary>
        <DataMember(Name:="Drivers", EmitDefaultValue:=False)>
        Private m_Drivers As InsCollection(Of Objects.Policy.Driver)
        ''' <summary>
        ''' Nothing from the getter means the sender omitted Drivers, while an empty collection
        ''' means it was sent with no items.
        ''' </summary>
        Public Property Drivers As InsCollection(Of Objects.Policy.Driver)
            Get
                Return Me.m_Drivers
            End Get
            Set(value As InsCollection(Of Objects.Policy.Driver))
                Me.m_Drivers = value
            End Set
        End Property

        ''' <summary>
        ''' A False OperationSuccessful is not emitted, so a missing element and a failed operation
        ''' read the same.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean
        ''' <summary>
        ''' Because only True is ever written, a consumer can treat this flag as confirmed success
        ''' only when it is True.
        ''' </summary>
        Public Property OperationSuccessful As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' The wrapper names follow the pattern ImportAutoDiscovery.Request and
    ''' ImportAutoDiscovery.Response. Each message takes its payload type from the generic base:
    ''' RequestData here and ResponseData for the response.
    ''' </summary>
    <MessageContract(WrapperName:="ImportAutoDiscovery.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ImportAutoDiscovery.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
