' Result of an auto discovery order: the transmissions produced and a ServiceFailure flag. The
' transmissions collection is created on the first read of the property, while the flag is sent
' only when True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.OrderAutoDiscovery

    <System.Runtime.Serialization.DataContractAttribute()>
    <System.Runtime.Serialization.KnownType(GetType(AutoDiscoveryTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMemberAttribute(Name:="AutoDiscoveryTransmissions", EmitDefaultValue:=False)>
        Private m_AutoDiscoveryTransmissions As Objects.InsCollection(Of AutoDiscoveryTransmission)

        Public Property AutoDiscoveryTransmissions() As Objects.InsCollection(Of AutoDiscoveryTransmission)
            Get
                ' Lazy creation lets callers add items without a null check. Once read, the field
                ' is non-null and gets serialized even when empty.
                If m_AutoDiscoveryTransmissions Is Nothing Then m_AutoDiscoveryTransmissions = New Objects.InsCollection(Of AutoDiscoveryTransmission)
                Return m_AutoDiscoveryTransmissions
            End Get
            Set(value As Objects.InsCollection(Of AutoDiscoveryTransmission))
                ' Goes through the inherited SetFieldValue with the member name and False rather
                ' than storing the field directly.
                SetFieldValue(m_AutoDiscoveryTransmissions, value, "AutoDiscoveryTransmissions", False)
            End Set
        End Property

        ''' <summary>
        ''' A plain flag with no other state; a False value is omitted and reads back as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ServiceFailure", EmitDefaultValue:=False)>
        Private m_ServiceFailure As Boolean
        Public Property ServiceFailure() As Boolean
            Get
                Return m_ServiceFailure
            End Get
            Set(ByVal value As Boolean)
                m_ServiceFailure = value
            End Set
        End Property

#Region " Serialization Methods "
        ' These methods provide a hook to control what values get serialized
        ' Optionally, these can be removed and the class will serialize normally

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
