' Holds one row of the VehicleInfoLookupIndicator table, keyed on vehicleinfolookupindicator_id,
' as a serializable data-contract object built on InsObject. Each column field is bound by a
' DataField attribute and exposed through a property whose setter passes the field, the new value
' and a property name to the inherited SetFieldValue. Three serialization callbacks share the two
' string fields. Before writing, blank strings become Nothing so EmitDefaultValue:=False drops
' them from the payload; after writing and after reading, Nothing is turned back into
' String.Empty.
Imports Diamond.Common.Attributes

Namespace Objects.VehicleInfoLookup
    ''' <summary>
    ''' Represents a vehicleinfolookupindicator,vehicleinfolookuptypeindicator record in the connection database.
    ''' </summary>
    <Serializable()>
    <Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "VehicleInfoLookupIndicator")>
    <DataTable("Connection_Company", "VehicleInfoLookupIndicator", "", {"vehicleinfolookupindicator_id"})>
    Public Class VehicleInfoLookupIndicator
        Inherits InsObject

        'Member Variables
        <DataField("vehicleinfolookupindicator_id")>
        <Runtime.Serialization.DataMember(Name:="VehicleInfoLookupIndicatorId", EmitDefaultValue:=False)>
        Protected m_VehicleInfoLookupIndicatorId As Integer

        <DataField("dscr")>
        <Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' This is the type id column. Like the other Integer members, a value of 0 equals the
        ''' default, so EmitDefaultValue:=False leaves it out of the payload and the receiver reads
        ''' 0 back.
        ''' </summary>
        <DataField("vehicleinfolookupindicatorytype_id")>
        <Runtime.Serialization.DataMember(Name:="VehicleInfoLookupIndicatorTypeId", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupIndicatorTypeId As Integer

        ''' <summary>
        ''' This field has no initializer, unlike m_Description, so on a new instance it stays
        ''' Nothing until it is set, deserialized or passed through the serialization callbacks.
        ''' </summary>
        <DataField("vehicleinfolookup_indicator")>
        <Runtime.Serialization.DataMember(Name:="VehicleInfoLookupIndicator", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupIndicator As String

#Region " Interface Properties "

        Public Property VehicleInfoLookupIndicatorId As Integer
            Get
                Return m_VehicleInfoLookupIndicatorId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_VehicleInfoLookupIndicatorId, value, "VehicleInfoLookupIndicatorId")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

        Public Property VehicleInfoLookupIndicatorTypeId As Integer
            Get
                Return m_VehicleInfoLookupIndicatorTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_VehicleInfoLookupIndicatorTypeId, value, "VehicleInfoLookupIndicatorTypeId")
            End Set
        End Property

        ''' <summary>
        ''' The property named hpe reads and writes m_VehicleInfoLookupIndicator and reports the
        ''' name VehicleInfoLookupIndicator to SetFieldValue, which matches that field's DataMember
        ''' name.
        ''' </summary>
        Public Property hpe As String
            Get
                Return m_VehicleInfoLookupIndicator
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_VehicleInfoLookupIndicator, value, "VehicleInfoLookupIndicator")
            End Set
        End Property

#End Region

#Region "Serialization Events"
        'Serializing occurs on REQ
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace catches Nothing, empty and spaces alike, so a Description of
            ' three spaces is set to Nothing and is not written.
            If String.IsNullOrWhiteSpace(m_Description) = True Then
                m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_VehicleInfoLookupIndicator) = True Then
                m_VehicleInfoLookupIndicator = Nothing
            End If

        End Sub

        'Serialized occurs again on REQ
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This puts String.Empty back on the sending object once writing ends. A
            ' whitespace-only value cleared in OnSerializingMethod therefore stays String.Empty
            ' here, not its earlier spaces.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_VehicleInfoLookupIndicator Is Nothing Then
                m_VehicleInfoLookupIndicator = String.Empty
            End If

        End Sub

        'Deserialized occurs on RESP
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Members left out of the payload stay Nothing after reading, because data-contract
            ' deserialization runs no field initializers, so both strings are set to String.Empty
            ' here.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_VehicleInfoLookupIndicator Is Nothing Then
                m_VehicleInfoLookupIndicator = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
