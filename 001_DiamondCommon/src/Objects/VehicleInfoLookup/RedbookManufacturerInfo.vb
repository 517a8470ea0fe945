' Holds one manufacturer record keyed by model year and manufacturer code, with its name, NCIC
' code, classification, trailer and motorcycle info, and a text field for VIN positions. It builds
' on InsTableObject rather than InsObject. Every setter hands its backing field to the inherited
' SetFieldValue. Three serialization callbacks cover all six string fields. Blank values are set
' to Nothing before writing so that EmitDefaultValue:=False drops them, and Nothing is replaced
' with String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.VehicleInfoLookup
    <DataTable("Connection_Company", "RedbookManufacturerInfo", "redbookmanufacturerinfo_id", "redbookmanufacturerinfo_id")>
    <DataFieldMissing("added_date")>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RedbookManufacturerInfo
        Inherits InsTableObject

#Region " Member Variables "

        ''' <summary>
        ''' Stays Nothing until the property getter first creates it. Because it is Protected,
        ''' derived classes that read the field directly, rather than through the property, can
        ''' still see Nothing.
        ''' </summary>
        <DataField("redbookmanufacturerinfo_id")>
        <DataMember(name:="RedbookManufacturerInfoId", EmitDefaultValue:=False)>
        Protected m_RedbookManufacturerInfoId As IdValue

        ''' <summary>
        ''' With EmitDefaultValue:=False, a ModelYear of 0 is left out of the serialized output and
        ''' reads back as 0.
        ''' </summary>
        <DataField("model_year")>
        <DataMember(Name:="ModelYear", EmitDefaultValue:=False)>
        Protected m_ModelYear As Integer

        <DataField("manufacturer_code")>
        <DataMember(Name:="ManufacturerCode", EmitDefaultValue:=False)>
        Protected m_ManufacturerCode As String = String.Empty

        ''' <summary>
        ''' Kept as plain text; nothing in this class parses or checks the positions it holds.
        ''' </summary>
        <DataField("model_lookup_vin_positions")>
        <DataMember(Name:="ModelVinPositions", EmitDefaultValue:=False)>
        Protected m_ModelVinPositions As String = String.Empty

        <DataField("manufacturer_name")>
        <DataMember(name:="ManufacturerName", EmitDefaultValue:=False)>
        Protected m_ManufacturerName As String = String.Empty

        <DataField("ncic_code")>
        <DataMember(name:="NCICCode", EmitDefaultValue:=False)>
        Protected m_NCICCode As String = String.Empty

        <DataField("vehicle_classification")>
        <DataMember(name:="VehicleClassification", EmitDefaultValue:=False)>
        Protected m_VehicleClassification As String = String.Empty

        <DataField("trailer_motorcycle_manufacturer_info")>
        <DataMember(name:="TrailerMotorcycleMfgInfo", EmitDefaultValue:=False)>
        Protected m_TrailerMotorcycleMfgInfo As String = String.Empty

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Lazily creates an empty IdValue so that reads never return Nothing. The setter, however,
        ''' passes whatever it receives to SetFieldValue, including Nothing.
        ''' </summary>
        Public Property RedbookManufacturerInfoId() As IdValue
            Get
                If m_RedbookManufacturerInfoId Is Nothing Then
                    m_RedbookManufacturerInfoId = New IdValue()
                End If
                Return m_RedbookManufacturerInfoId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_RedbookManufacturerInfoId, value, "RedbookManufacturerInfoId", True)
            End Set
        End Property

        Public Property ModelYear() As Integer
            Get
                Return m_ModelYear
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ModelYear, value, "ModelYear", True)
            End Set
        End Property

        ''' <summary>
        ''' Like every setter here, passes the field, the new value, its property name and True to
        ''' SetFieldValue rather than assigning the field directly.
        ''' </summary>
        Public Property ManufacturerCode() As String
            Get
                Return m_ManufacturerCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ManufacturerCode, value, "ManufacturerCode", True)
            End Set
        End Property

        Public Property ModelVinPositions() As String
            Get
                Return m_ModelVinPositions
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ModelVinPositions, value, "ModelVinPositions", True)
            End Set
        End Property

        Public Property ManufacturerName() As String
            Get
                Return m_ManufacturerName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ManufacturerName, value, "ManufacturerName", True)
            End Set
        End Property

        Public Property NCICCode() As String
            Get
                Return m_NCICCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_NCICCode, value, "NCICCode", True)
            End Set
        End Property

        Public Property VehicleClassification() As String
            Get
                Return m_VehicleClassification
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_VehicleClassification, value, "VehicleClassification", True)
            End Set
        End Property

        Public Property TrailerMotorcycleMfgInfo() As String
            Get
                Return m_TrailerMotorcycleMfgInfo
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TrailerMotorcycleMfgInfo, value, "TrailerMotorcycleMfgInfo", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Before writing, each of the six strings that is Nothing, empty or whitespace is set to
        ''' Nothing. EmitDefaultValue:=False then makes the serializer omit it, so an NCICCode of "
        ''' " produces no NCICCode member in the output at all.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ManufacturerCode) Then
                m_ManufacturerCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ModelVinPositions) Then
                m_ModelVinPositions = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ManufacturerName) Then
                m_ManufacturerName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NCICCode) Then
                m_NCICCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VehicleClassification) Then
                m_VehicleClassification = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_TrailerMotorcycleMfgInfo) Then
                m_TrailerMotorcycleMfgInfo = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty for every field nulled above so the object stays usable after
        ''' being written. A whitespace-only value therefore comes back as "" rather than as its
        ''' original text.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_ManufacturerCode Is Nothing Then
                m_ManufacturerCode = String.Empty
            End If
            If m_ModelVinPositions Is Nothing Then
                m_ModelVinPositions = String.Empty
            End If
            If m_ManufacturerName Is Nothing Then
                m_ManufacturerName = String.Empty
            End If
            If m_NCICCode Is Nothing Then
                m_NCICCode = String.Empty
            End If
            If m_VehicleClassification Is Nothing Then
                m_VehicleClassification = String.Empty
            End If
            If m_TrailerMotorcycleMfgInfo Is Nothing Then
                m_TrailerMotorcycleMfgInfo = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Fields missing from the input come back as Nothing because initializers do not run
        ''' during deserialization. This gives them the same String.Empty a new instance starts
        ''' with, so string calls on these properties do not hit Nothing.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_ManufacturerCode Is Nothing Then
                m_ManufacturerCode = String.Empty
            End If
            If m_ModelVinPositions Is Nothing Then
                m_ModelVinPositions = String.Empty
            End If
            If m_ManufacturerName Is Nothing Then
                m_ManufacturerName = String.Empty
            End If
            If m_NCICCode Is Nothing Then
                m_NCICCode = String.Empty
            End If
            If m_VehicleClassification Is Nothing Then
                m_VehicleClassification = String.Empty
            End If
            If m_TrailerMotorcycleMfgInfo Is Nothing Then
                m_TrailerMotorcycleMfgInfo = String.Empty
            End If
        End Sub
    End Class
End Namespace
