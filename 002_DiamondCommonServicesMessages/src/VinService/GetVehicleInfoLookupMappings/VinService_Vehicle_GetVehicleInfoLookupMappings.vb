' Carries the request and response messages for the vehicle-info lookup mappings call. Each side
' is a data-contract payload holding a lazily created collection of MappingItem records. The
' Request and Response message contracts wrap those payloads under named wrapper elements.
' MappingItem pairs a lookup type and an indicator (text, IndicatorId and IndicatorTypeId) with a
' MappingValue and a CompanyStateLobId. Its serialization callbacks keep Indicator non-null in
' memory while leaving blank values off the wire: a blank value becomes Nothing just before
' writing, turns back into an empty string right after, and a missing value becomes an empty
' string after reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Enums
Imports Diamond.Common.Objects


Namespace VinService.GetVehicleInfoLookupMappings

    ''' <summary>
    ''' Request payload. The KnownType entry lets the data contract serializer accept MappingItem
    ''' instances inside the collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(MappingItem))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False omits the element only when the field is Nothing, so an empty
        ''' collection that has been created is still written.
        ''' </summary>
        <DataMember(Name:="MappingItems", EmitDefaultValue:=False)>
        Private m_MappingItems As InsCollection(Of MappingItem)

        ''' <summary>
        ''' Reading never returns Nothing: the first read of an unset collection creates and stores
        ''' an empty one, so from then on the field is written when serialized. Assigning Nothing
        ''' resets it, and the next read creates a fresh empty collection.
        ''' </summary>
        Public Property MappingItems() As InsCollection(Of MappingItem)
            Get
                If m_MappingItems Is Nothing Then
                    m_MappingItems = New InsCollection(Of MappingItem)
                End If
                Return m_MappingItems
            End Get
            Set(ByVal value As InsCollection(Of MappingItem))
                m_MappingItems = value
            End Set
        End Property

        ''' <summary>
        ''' The three callbacks in this payload are empty hooks; the serializer calls them before
        ''' writing, after writing and after reading.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class


    ''' <summary>
    ''' Response payload with the same lazy MappingItems shape as RequestData, which also registers
    ''' VehicleInfoLookupMapping as a known type for the serializer.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.VehicleInfoLookup.VehicleInfoLookupMapping))>
    <KnownType(GetType(MappingItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="MappingItems", EmitDefaultValue:=False)>
        Private m_MappingItems As InsCollection(Of MappingItem)

        Public Property MappingItems() As InsCollection(Of MappingItem)
            Get
                If m_MappingItems Is Nothing Then
                    m_MappingItems = New InsCollection(Of MappingItem)
                End If
                Return m_MappingItems
            End Get
            Set(ByVal value As InsCollection(Of MappingItem))
                m_MappingItems = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="GetVehicleInfoLookupMappings.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetVehicleInfoLookupMappings.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    ''' <summary>
    ''' One mapping row. Most members use EmitDefaultValue False, so an integer left at 0 is not
    ''' written and reads back as 0, the same as if it had been sent.
    ''' </summary>
    <DataContract()>
    Public Class MappingItem
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue True forces this element to be written even when it is Unknown. The
        ''' serializer does not run field initializers on instances it reads into, so after reading,
        ''' the value comes from the wire.
        ''' </summary>
        <DataMember(Name:="LookupTypeId", EmitDefaultValue:=True)>
        Private m_LookupTypeId As VehicleInfoLookupType.VehicleInfoLookupType = VehicleInfoLookupType.VehicleInfoLookupType.Unknown
        Public Property LookupTypeId() As VehicleInfoLookupType.VehicleInfoLookupType
            Get
                Return m_LookupTypeId
            End Get
            Set(ByVal value As VehicleInfoLookupType.VehicleInfoLookupType)
                m_LookupTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Starts as an empty string only for objects built in code; deserialized objects skip this
        ''' initializer, which is why OnDeserializedMethod fills in the empty string.
        ''' </summary>
        <DataMember(Name:="Indicator", EmitDefaultValue:=False)>
        Private m_Indicator As String = String.Empty
        Public Property Indicator() As String
            Get
                Return m_Indicator
            End Get
            Set(ByVal value As String)
                m_Indicator = value
            End Set
        End Property

        <DataMember(Name:="IndicatorId", EmitDefaultValue:=False)>
        Private m_IndicatorId As Integer
        Public Property IndicatorId() As Integer
            Get
                Return m_IndicatorId
            End Get
            Set(ByVal value As Integer)
                m_IndicatorId = value
            End Set
        End Property

        <DataMember(Name:="MappingValue", EmitDefaultValue:=False)>
        Private m_MappingValue As Integer
        Public Property MappingValue() As Integer
            Get
                Return m_MappingValue
            End Get
            Set(ByVal value As Integer)
                m_MappingValue = value
            End Set
        End Property

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        <DataMember(Name:="IndicatorTypeId", EmitDefaultValue:=False)>
        Private m_IndicatorTypeId As VehicleInfoLookupType.VehicleInfoLookupIndicatorType
        Public Property IndicatorTypeId() As VehicleInfoLookupType.VehicleInfoLookupIndicatorType
            Get
                Return m_IndicatorTypeId
            End Get
            Set(ByVal value As VehicleInfoLookupType.VehicleInfoLookupIndicatorType)
                m_IndicatorTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Just before writing, a value such as "  " or "" becomes Nothing, so EmitDefaultValue
        ''' False drops the element.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Indicator) Then m_Indicator = Nothing
        End Sub

        ''' <summary>
        ''' Undoes the Nothing set before writing, so the object keeps a non-null Indicator; a
        ''' whitespace-only value like "  " comes back as "", not as the original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Indicator Is Nothing Then m_Indicator = String.Empty
        End Sub

        ''' <summary>
        ''' A message without an Indicator element leaves the field Nothing, because the initializer
        ''' did not run; this turns it into an empty string.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Indicator Is Nothing Then m_Indicator = String.Empty
        End Sub

    End Class

End Namespace
