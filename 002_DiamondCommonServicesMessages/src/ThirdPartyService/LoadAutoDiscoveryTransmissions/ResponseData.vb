' Returns the loaded auto discovery transmissions as one lazily created collection. The field, not
' the property, is the data member, so what gets sent depends on whether anything read the
' property first.
Imports System.Runtime.Serialization

Namespace ThirdPartyService.LoadAutoDiscoveryTransmissions

    <DataContract(), KnownType(GetType(Objects.ThirdParty.AutoDiscoveryTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AutoDiscoveryTransmissions", EmitDefaultValue:=False)>
        Private m_AutoDiscoveryTransmissions As Objects.InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission)

        Public Property AutoDiscoveryTransmissions() As Objects.InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission)
            Get
                ' The first read creates an empty collection. After that the field is non-null and
                ' is emitted even when empty, whereas an unread Nothing field is omitted.
                If m_AutoDiscoveryTransmissions Is Nothing Then m_AutoDiscoveryTransmissions = New Objects.InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission)
                Return m_AutoDiscoveryTransmissions
            End Get
            Set(value As Objects.InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmission))
                ' Stores through the inherited SetFieldValue; if Nothing lands in the field, the
                ' next read replaces it with a new empty collection.
                SetFieldValue(m_AutoDiscoveryTransmissions, value, "AutoDiscoveryTransmissions", False)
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

End Namespace
