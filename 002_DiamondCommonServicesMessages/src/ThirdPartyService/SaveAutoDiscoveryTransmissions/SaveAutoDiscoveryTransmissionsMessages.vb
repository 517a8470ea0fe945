' Contracts for saving auto-discovery transmissions. The request carries the transmissions
' collection, a policy image and an interface type, and the response adds no fields of its own
' beyond serialization hooks. The collection getter creates an empty collection on first read, so
' callers can add to it directly.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.SaveAutoDiscoveryTransmissions

    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    <KnownType(GetType(Enums.Interface.InterfaceType))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The DataMember sits on the field, so the serializer reads the field directly and skips
        ''' the lazy getter. A collection that was never read or set stays Nothing and is left out
        ''' of the message.
        ''' </summary>
        <DataMember(Name:="AutoDiscoveryTransmissions", EmitDefaultValue:=False)>
        Private m_AutoDiscoveryTransmissions As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission)
        Public Property AutoDiscoveryTransmissions(
            ) As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission)
            Get
                If Me.m_AutoDiscoveryTransmissions Is Nothing Then _
                Me.m_AutoDiscoveryTransmissions = New _
                    InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission)
                Return Me.m_AutoDiscoveryTransmissions
            End Get
            Set(
                ByVal value As _
                 InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission))
                ' Writes go through the inherited SetFieldValue with the property name rather than
                ' a direct assignment, while the getter reads the field as is.
                Me.SetFieldValue(Of InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission)
                                        )(Me.m_AutoDiscoveryTransmissions, value, "AutoDiscoveryTransmissions", False)
            End Set
        End Property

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
        ''' An InterfaceTypeId whose underlying value is 0 is omitted from the message and reads
        ''' back as 0.
        ''' </summary>
        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
        Private m_InterfaceTypeId As Enums.Interface.InterfaceType
        Public Property InterfaceTypeId As Enums.Interface.InterfaceType
            Get
                Return Me.m_InterfaceTypeId
            End Get
            Set(value As Enums.Interface.InterfaceType)
                Me.m_InterfaceTypeId = value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.ThirdParty.AutoDiscoveryTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' These serializer callbacks run before serializing, after serializing and after
        ''' deserializing. Their bodies are empty, so they change nothing.
        ''' </summary>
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

    <MessageContract(WrapperName:="SaveAutoDiscoveryTransmissions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveAutoDiscoveryTransmissions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
