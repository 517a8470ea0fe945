' Holds one row of the VehicleInfoLookupMapping table, keyed on vehicleinfolookupmapping_id. The
' row carries a lookup type, an indicator id, a CompanyStateLobId and an integer mapping value.
' Fields with a DataField attribute name their columns; the indicator type id, the indicator text
' and the description carry only a DataMember and no column name. Every property setter passes the
' field, the value and a property name to the inherited SetFieldValue. The serialization callbacks
' keep the two string members non-null in memory while leaving blank ones out of the payload.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.VehicleInfoLookupType

Namespace Objects.VehicleInfoLookup
    ''' <summary>
    ''' Represents a vehicleinfolookupmapping record in the connection database.
    ''' </summary>
    <Serializable()>
    <Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "VehicleInfoLookupMapping")>
    <DataTable("Connection_Company", "VehicleInfoLookupMapping", "", {"vehicleinfolookupmapping_id"})>
    Public Class VehicleInfoLookupMapping
        Inherits InsObject

        'Member Variables
        <DataField("vehicleinfolookupmapping_id")>
        <Runtime.Serialization.DataMember(Name:="VehicleInfoLookupMappingId", EmitDefaultValue:=False)>
        Protected m_VehicleInfoLookupMappingId As Integer

        ''' <summary>
        ''' This field is stored as the VehicleInfoLookupType enum but bound to the
        ''' vehicleinfolookuptype_id column. Its contract name is LookupTypeId rather than the
        ''' property name VehicleInfoLookupTypeId, so payloads use LookupTypeId. The enum's zero
        ''' value is omitted under EmitDefaultValue:=False.
        ''' </summary>
        <DataField("vehicleinfolookuptype_id")>
        <Runtime.Serialization.DataMember(Name:="LookupTypeId", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupTypeId As VehicleInfoLookupType

        ''' <summary>
        ''' This field has no DataField attribute, so it names no column in the table mapping; it is
        ''' carried by the data contract and by the property setter.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="VehicleInfoLookupIndicatorTypeId", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupIndicatorTypeId As Integer

        <DataField("vehicleinfolookupindicator_id")>
        <Runtime.Serialization.DataMember(Name:="VehicleInfoLookupIndicatorId", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupIndicatorId As Integer

        ''' <summary>
        ''' This holds the integer value of the mapping. As with the other Integer members, 0 is the
        ''' default, so a mapping value of 0 is omitted from the payload and reads back as 0.
        ''' </summary>
        <DataField("mapping_value")>
        <Runtime.Serialization.DataMember(Name:="MappingValue", EmitDefaultValue:=False)>
        Private m_MappingValue As Integer

        <DataField("companystatelob_id")>
        <Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Like m_Description below, this field has no DataField and starts as String.Empty; the
        ''' callbacks below keep it from being Nothing outside the serialization window.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="VehicleInfoLookupIndicator", EmitDefaultValue:=False)>
        Protected m_VehicleInfoLookupIndicator As String = String.Empty

        <Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

#Region " Interface Properties "

        Public Property VehicleInfoLookupMappingId As Integer
            Get
                Return m_VehicleInfoLookupMappingId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_VehicleInfoLookupMappingId, value, "VehicleInfoLookupMappingId")
            End Set
        End Property

        Public Property VehicleInfoLookupTypeId() As VehicleInfoLookupType
            Get
                Return m_VehicleInfoLookupTypeId
            End Get
            Set(ByVal value As VehicleInfoLookupType)
                ' The enum is passed as the explicit type argument, so SetFieldValue is called
                ' with VehicleInfoLookupType rather than an Integer.
                Me.SetFieldValue(Of VehicleInfoLookupType)(m_VehicleInfoLookupTypeId, value, "VehicleInfoLookupTypeId")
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

        Public Property VehicleInfoLookupIndicatorId As Integer
            Get
                Return m_VehicleInfoLookupIndicatorId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_VehicleInfoLookupIndicatorId, value, "VehicleInfoLookupIndicatorId")
            End Set
        End Property

        Public Property MappingValue As Integer
            Get
                Return m_MappingValue
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MappingValue, value, "MappingValue")
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_CompanyStateLobId, value, "CompanyStateLobId")
            End Set
        End Property

        Public Property VehicleInfoLookupIndicator As String
            Get
                Return m_VehicleInfoLookupIndicator
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_VehicleInfoLookupIndicator, value, "VehicleInfoLookupIndicator")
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

#End Region

#Region "Serialization Events"

        'Serializing occurs on REQ
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Whitespace-only or empty text becomes Nothing, so the member is dropped under
            ' EmitDefaultValue:=False. For example, " " is not written, and after
            ' OnSerializedMethod runs it reads String.Empty.
            If String.IsNullOrWhiteSpace(m_VehicleInfoLookupIndicator) = True Then
                m_VehicleInfoLookupIndicator = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) = True Then
                m_Description = Nothing
            End If
        End Sub

        'Serialized occurs again on REQ
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This runs after writing and puts String.Empty back into members that
            ' OnSerializingMethod cleared, so a sent object's strings read String.Empty rather
            ' than Nothing.
            If m_VehicleInfoLookupIndicator Is Nothing Then
                m_VehicleInfoLookupIndicator = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        'Deserialized occurs on RESP
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Members absent from the payload, such as a blank description cleared by the sender,
            ' arrive as Nothing because data-contract deserialization runs no field initializers;
            ' this sets them to String.Empty.
            If m_VehicleInfoLookupIndicator Is Nothing Then
                m_VehicleInfoLookupIndicator = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
