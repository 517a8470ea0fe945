' Returns the property risk transmissions for a policy as an InsCollection. The DataMember sits on
' the private field, so the serializer bypasses the property. Because of that, the lazy creation
' in the getter affects only code that reads the property, not what gets written. The callback
' hooks run and change nothing.
Imports System.Xml.Serialization
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports System.Runtime.Serialization

Namespace ThirdPartyService.LoadPropertyRiskInfoTransmissions
    <DataContract>
    <KnownType(GetType(PropertyRiskInfoTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing; an empty collection is still written because it is not the default
        ''' value.
        ''' </summary>
        <DataMember(Name:="PropertyRiskInfoTransmissions", EmitDefaultValue:=False)>
        Private m_PropertyRiskInfoTransmissions As InsCollection(Of Diamond.Common.Objects.ThirdParty.PropertyRiskInfoTransmission)

        Property PropertyRiskInfoTransmissions As InsCollection(Of Diamond.Common.Objects.ThirdParty.PropertyRiskInfoTransmission)
            Get
                ' Creates an empty collection on first read, so callers can add items without a
                ' null check. A response read without this element yields an empty collection
                ' here.
                If m_PropertyRiskInfoTransmissions Is Nothing Then
                    m_PropertyRiskInfoTransmissions = New InsCollection(Of Diamond.Common.Objects.ThirdParty.PropertyRiskInfoTransmission)()
                End If
                Return m_PropertyRiskInfoTransmissions
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.ThirdParty.PropertyRiskInfoTransmission))
                Me.SetFieldValue(Of InsCollection(Of Diamond.Common.Objects.ThirdParty.PropertyRiskInfoTransmission))(m_PropertyRiskInfoTransmissions, value, "PropertyRiskInfoTransmissions", False)
            End Set
        End Property

        <Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)

        End Sub

        <Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)

        End Sub

        <Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)

        End Sub

    End Class
End Namespace
