' Holds one VINtelligence transmission record, an id and a raw response byte array, as a
' serializable data-contract object whose members are mapped to columns by attributes and whose
' setters go through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "VINtelligenceData", "vintelligencetransmission_id", "vintelligencetransmission_id")>
    <DataFieldMissing("added_date")>
    Public Class VINtelligenceData
        Inherits InsTableObject

#Region " Member Variables "

        ''' <summary>
        ''' EmitDefaultValue False means a Nothing id or response is left out of the serialized
        ''' output instead of written as null.
        ''' </summary>
        <DataField("vintelligencetransmission_id")>
        <DataMember(Name:="VINtelligenceDataId", EmitDefaultValue:=False)>
        Protected m_VINtelligenceDataId As IdValue
        <DataField("response")>
        <DataMember(Name:="Response", EmitDefaultValue:=False)>
        Protected m_Response As Byte()

#End Region

#Region " Public Properties "

        Public Property VINtelligenceDataId As IdValue
            Get
                ' Creates an empty IdValue on first read, so callers never get Nothing here, and
                ' the id is serialized from then on.
                If m_VINtelligenceDataId Is Nothing Then m_VINtelligenceDataId = New IdValue()
                Return m_VINtelligenceDataId
            End Get
            Set
                SetFieldValue(m_VINtelligenceDataId, Value, "VINtelligenceDataId", True)
            End Set
        End Property
        Public Property Response As Byte()
            Get
                ' No default is created, so Response stays Nothing until it is set or loaded.
                Return m_Response
            End Get
            Set
                SetFieldValue(m_Response, Value, "Response", True)
            End Set
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' These callbacks are empty, but the serializer still calls each one at its stage.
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

#End Region

    End Class
End Namespace
