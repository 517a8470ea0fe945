' Holds one row of the HLDI table, keyed by hldi_id, with VIN, year, make, model, series, base
' price, an unacceptable flag and body type, and copies such rows into the shared
' VehicleInfoLookupResults shape. Every setter except the id's goes through the base class
' SetFieldValue with the property name. The collection ConvertToGeneric calls the single-row
' overload once per row and appends each result. Serialization callbacks clear a blank Make, Model
' or Vin before writing so that it is omitted, then put String.Empty back after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.VehicleInfoLookup

    <Serializable()>
    <DataContract(Name:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "HLDI", "", New String() {"hldi_id"})>
    Public Class HLDILookup
        Inherits InsObject

#Region "Class Member Declarations"

        ''' <summary>
        ''' This is the key column from the DataTable attribute. Its property sets it directly and
        ''' bypasses SetFieldValue.
        ''' </summary>
        <DataField("hldi_id"), DataMember(name:="hldiId", EmitDefaultValue:=False)> Protected m_hldiId As Integer
        <DataField("vin"), DataMember(name:="Vin", EmitDefaultValue:=False)> Private m_Vin As String = String.Empty
        <DataField("year"), DataMember(name:="Year", EmitDefaultValue:=False)> Private m_Year As Integer
        <DataField("make"), DataMember(name:="Make", EmitDefaultValue:=False)> Private m_Make As String = String.Empty
        <DataField("model"), DataMember(name:="Model", EmitDefaultValue:=False)> Private m_Model As String = String.Empty
        ''' <summary>
        ''' Series and BodyType start as Nothing. Unlike Make, Model and Vin, they are not touched
        ''' by the serialization callbacks.
        ''' </summary>
        <DataField("series"), DataMember(name:="Series", EmitDefaultValue:=False)> Private m_Series As String
        <DataField("base_price"), DataMember(name:="BasePrice", EmitDefaultValue:=False)> Private m_BasePrice As Decimal
        ''' <summary>
        ''' With EmitDefaultValue set to False, a False flag is not written and reads back as False.
        ''' </summary>
        <DataField("unacceptable"), DataMember(name:="IsUnacceptable", EmitDefaultValue:=False)> Private m_IsUnacceptable As Boolean
        <DataField("bodytype_id"), DataMember(name:="BodyTypeId", EmitDefaultValue:=False)> Private m_BodyTypeId As Integer
        <DataField("body_type"), DataMember(name:="BodyType", EmitDefaultValue:=False)> Private m_BodyType As String

#End Region

#Region "Property Declarations"

        Public Property hldiId As Integer
            Get
                Return m_hldiId
            End Get
            Set(value As Integer)
                m_hldiId = value
            End Set
        End Property

        Public Property Vin As String
            Get
                Return m_Vin
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_Vin, value, "Vin")
            End Set
        End Property

        Public Property Year As Integer
            Get
                Return m_Year
            End Get

            Set(value As Integer)
                MyBase.SetFieldValue(m_Year, value, "Year")
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_Make, value, "Make")
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_Model, value, "Model")
            End Set
        End Property

        Public Property Series As String
            Get
                Return m_Series
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_Series, value, "Series")
            End Set
        End Property

        Public Property BasePrice As Decimal
            Get
                Return m_BasePrice
            End Get

            Set(value As Decimal)
                MyBase.SetFieldValue(m_BasePrice, value, "BasePrice")
            End Set
        End Property

        ''' <summary>
        ''' The flag is copied unchanged into IsUnacceptable on the generic result. Nothing in this
        ''' class acts on it.
        ''' </summary>
        Public Property IsUnacceptable As Boolean
            Get
                Return m_IsUnacceptable
            End Get

            Set(value As Boolean)
                MyBase.SetFieldValue(m_IsUnacceptable, value, "IsUnacceptable")
            End Set
        End Property

        Public Property BodyTypeId As Integer
            Get
                Return m_BodyTypeId
            End Get

            Set(value As Integer)
                MyBase.SetFieldValue(m_BodyTypeId, value, "BodyTypeId")
            End Set
        End Property

        Public Property BodyType As String
            Get
                Return m_BodyType
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_BodyType, value, "BodyType")
            End Set
        End Property

#End Region

#Region " Class Methods "
        ''' <summary>
        ''' Adds to destination without clearing it and keeps source order. An empty source adds
        ''' nothing, and a destination that is Nothing makes Add throw once a row exists.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As InsCollection(Of HLDILookup), ByRef destination As InsCollection(Of VehicleInfoLookup.VehicleInfoLookupResults))
            For Each lookupItem In source
                Dim newItem As New VehicleInfoLookup.VehicleInfoLookupResults
                ConvertToGeneric(lookupItem, newItem)
                destination.Add(newItem)
            Next
        End Sub

        Public Shared Sub ConvertToGeneric(source As VehicleInfoLookup.HLDILookup, ByRef destination As VehicleInfoLookup.VehicleInfoLookupResults)
            ' Both Id and ModelISOId receive the hldi_id value.
            destination.Id = source.hldiId
            destination.ModelISOId = source.hldiId
            ' The result is tagged HLDI, which is the same tag HLDIAuxLookup rows get.
            destination.VehicleInfoLookupTypeId = Diamond.Common.Enums.VehicleInfoLookupType.VehicleInfoLookupType.HLDI
            destination.Year = source.Year
            destination.Make = source.Make
            destination.Model = source.Model
            ' Some names differ between the two shapes: Series maps to SeriesName, and two lines
            ' below, BasePrice maps to CostNew.
            destination.SeriesName = source.Series
            destination.Vin = source.Vin
            destination.CostNew = source.BasePrice
            destination.IsUnacceptable = source.IsUnacceptable
            destination.BodyTypeId = source.BodyTypeId
            destination.BodyType = source.BodyType
        End Sub

        ''' <summary>
        ''' Each of these three strings that is blank or whitespace-only becomes Nothing, so that
        ''' EmitDefaultValue False leaves it out of the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Collapse empty strings to null to save the serialization bytes.
            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Model) Then
                m_Model = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Vin) Then
                m_Vin = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so the in-memory object keeps non-null strings. A
        ''' whitespace-only value ends up as String.Empty, not its former text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
        End Sub

        ''' <summary>
        ''' Members omitted from the stream arrive as Nothing because a deserialized instance skips
        ''' its field initializers. This puts the empty defaults back for the three strings.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
        End Sub

#End Region

    End Class

End Namespace
