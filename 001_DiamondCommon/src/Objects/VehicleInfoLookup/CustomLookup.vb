' Holds one user-defined vehicle record (year, make, model, VIN, price, body and drive data) and
' maps such records onto the shared VehicleInfoLookupResults shape, tagged with the Custom lookup
' type. Every property setter except CustomId routes its change through the inherited
' SetFieldValue. The collection overload of ConvertToGeneric calls the single-record overload once
' per item. Three serialization callbacks share the Make, Model and Vin fields. Before writing,
' blank values become Nothing so that EmitDefaultValue:=False leaves them out. After writing and
' after reading, Nothing is turned back into String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.VehicleInfoLookup

Namespace Objects.VehicleInfoLookup
    <DataTable("Connection_Company", "VehicleLookupCustom", "", "vehiclelookupcustom_id")>
    <Serializable()>
    <DataContract(Name:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CustomLookup
        Inherits InsObject

        ''' <summary>
        ''' Protected, so derived classes can read and write it directly without going through the
        ''' CustomId property; ConvertToGeneric copies it into both Id and ModelISOId.
        ''' </summary>
        <DataField("vehiclelookupcustom_id")>
        <DataMember(Name:="CustomId", EmitDefaultValue:=False)>
        Protected m_CustomId As Integer

        <DataField("year")>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Private m_Year As Integer

        <DataField("make")>
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Private m_Make As String = String.Empty

        <DataField("model")>
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Private m_Model As String = String.Empty

        <DataField("model_dscr")>
        <DataMember(Name:="ModelDscr", EmitDefaultValue:=False)>
        Private m_ModelDscr As String = String.Empty

        <DataField("vin")>
        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Private m_Vin As String = String.Empty

        <DataField("cost_new")>
        <DataMember(Name:="CostNew", EmitDefaultValue:=False)>
        Private m_CostNew As Decimal

        <DataField("bodytype_id")>
        <DataMember(Name:="BodyTypeId", EmitDefaultValue:=False)>
        Private m_BodyTypeId As Integer

        ''' <summary>
        ''' A Byte, so the range is 0 to 255; ConvertToGeneric turns it into text rather than
        ''' copying the number.
        ''' </summary>
        <DataField("cylinders")>
        <DataMember(Name:="Cylinders", EmitDefaultValue:=False)>
        Private m_Cylinders As Byte

        <DataField("drivetype_id")>
        <DataMember(Name:="DriveTypeId", EmitDefaultValue:=False)>
        Private m_DriveTypeId As Integer

        <DataField("base_price")>
        <DataMember(Name:="BasePrice", EmitDefaultValue:=False)>
        Private m_BasePrice As Integer

        <DataField("curb_weight")>
        <DataMember(Name:="CurbWeight", EmitDefaultValue:=False)>
        Private m_CurbWeight As Short

        <DataField("has_stability_control")>
        <DataMember(Name:="HasStabilityControl", EmitDefaultValue:=False)>
        Private m_HasStabilityControl As Boolean

        <DataField("doors")>
        <DataMember(Name:="NumOfDoors", EmitDefaultValue:=False)>
        Private m_NumOfDoors As Integer

        <DataField("fuel_type")>
        <DataMember(Name:="FuelType", EmitDefaultValue:=False)>
        Private m_FuelType As String = String.Empty

        <DataField("bodytype", True)>
        <DataMember(Name:="BodyType", EmitDefaultValue:=False)>
        Protected m_BodyType As String = String.Empty

        <DataField("max_seating", True)>
        <DataMember(Name:="MaxSeating", EmitDefaultValue:=False)>
        Protected m_MaxSeating As Integer

#Region " Public Properties "

        Public Property CustomId As Integer
            Get
                Return m_CustomId
            End Get
            Set(value As Integer)
                ' Assigned directly instead of through SetFieldValue, so changing the id skips
                ' whatever SetFieldValue does for every other property here.
                m_CustomId = value
            End Set
        End Property

        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(value As Integer)
                ' Like each setter below, passes the backing field, the new value, the property
                ' name and True to the inherited SetFieldValue instead of assigning the field
                ' itself.
                SetFieldValue(m_Year, value, NameOf(Year), True)
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                SetFieldValue(m_Make, value, NameOf(Make), True)
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(m_Model, value, NameOf(Model), True)
            End Set
        End Property

        Public Property ModelDscr As String
            Get
                Return m_ModelDscr
            End Get
            Set(value As String)
                SetFieldValue(m_ModelDscr, value, NameOf(ModelDscr), True)
            End Set
        End Property

        Public Property Vin As String
            Get
                Return m_Vin
            End Get
            Set(value As String)
                SetFieldValue(m_Vin, value, NameOf(Vin), True)
            End Set
        End Property

        Public Property CostNew As Decimal
            Get
                Return m_CostNew
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CostNew, value, NameOf(CostNew), True)
            End Set
        End Property

        Public Property BodyTypeId As Integer
            Get
                Return m_BodyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BodyTypeId, value, NameOf(BodyTypeId), True)
            End Set
        End Property

        Public Property Cylinders As Byte
            Get
                Return m_Cylinders
            End Get
            Set(value As Byte)
                SetFieldValue(m_Cylinders, value, NameOf(Cylinders), True)
            End Set
        End Property

        Public Property DriveTypeId As Integer
            Get
                Return m_DriveTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DriveTypeId, value, NameOf(DriveTypeId), True)
            End Set
        End Property

        Public Property BasePrice As Integer
            Get
                Return m_BasePrice
            End Get
            Set(value As Integer)
                SetFieldValue(m_BasePrice, value, NameOf(BasePrice), True)
            End Set
        End Property

        Public Property CurbWeight As Short
            Get
                Return m_CurbWeight
            End Get
            Set(value As Short)
                SetFieldValue(m_CurbWeight, value, NameOf(CurbWeight), True)
            End Set
        End Property

        Public Property HasStabilityControl As Boolean
            Get
                Return m_HasStabilityControl
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasStabilityControl, value, NameOf(HasStabilityControl), True)
            End Set
        End Property

        Public Property NumOfDoors As Integer
            Get
                Return m_NumOfDoors
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumOfDoors, value, NameOf(NumOfDoors), True)
            End Set
        End Property

        Public Property FuelType As String
            Get
                Return m_FuelType
            End Get
            Set(value As String)
                SetFieldValue(m_FuelType, value, NameOf(FuelType), True)
            End Set
        End Property

        Public Property BodyType As String
            Get
                Return m_BodyType
            End Get
            Set(value As String)
                SetFieldValue(m_BodyType, value, NameOf(BodyType), True)
            End Set
        End Property

        Public Property MaxSeating As Integer
            Get
                Return m_MaxSeating
            End Get
            Set(value As Integer)
                SetFieldValue(m_MaxSeating, value, NameOf(MaxSeating), True)
            End Set
        End Property
#End Region
#Region " Conversion Methods "

        ''' <summary>
        ''' Appends one new VehicleInfoLookupResults per source item, in source order. Items already
        ''' in destination stay, and an empty source adds nothing. Although destination is ByRef, it
        ''' is only added to and never replaced, so it must already exist.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As InsCollection(Of CustomLookup), ByRef destination As InsCollection(Of VehicleInfoLookupResults))
            For Each obj As CustomLookup In source
                Dim genObj As VehicleInfoLookupResults = New VehicleInfoLookupResults
                ConvertToGeneric(obj, genObj)
                destination.Add(genObj)
            Next
        End Sub

        ''' <summary>
        ''' Fills the caller-supplied destination field by field. The object passed in is modified,
        ''' not swapped for a new one.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As CustomLookup, ByRef destination As VehicleInfoLookupResults)
            destination.Id = source.CustomId
            ' ModelISOId gets the same CustomId as Id, so both identifiers on the result point at
            ' this custom record.
            destination.ModelISOId = source.CustomId
            destination.VehicleInfoLookupTypeId = Diamond.Common.Enums.VehicleInfoLookupType.VehicleInfoLookupType.Custom
            destination.Year = source.Year
            destination.Make = source.Make

            destination.Model = source.Model

            ' Description falls back to Model when ModelDscr is Nothing or empty. For example,
            ' ModelDscr "" with Model "ModelA" gives "ModelA". A whitespace-only ModelDscr such as
            ' " " is not empty and is copied as is.
            If String.IsNullOrEmpty(source.ModelDscr) Then
                destination.Description = source.Model
            Else
                destination.Description = source.ModelDscr
            End If

            destination.Vin = source.Vin
            destination.CostNew = source.CostNew
            destination.BodyTypeId = source.BodyTypeId
            ' The target takes text, so a Cylinders value of 6 becomes "6", and an unset 0 becomes
            ' "0" rather than an empty string.
            destination.Cylinders = Convert.ToString(source.Cylinders)
            destination.CurbWeight = source.CurbWeight
            destination.DriveTypeId = source.DriveTypeId

            ' BasePrice and HasStabilityControl are not carried over into the result.
            destination.NumOfDoors = source.NumOfDoors
            destination.FuelType = source.FuelType
            destination.BodyType = source.BodyType
            destination.MaxSeating = source.MaxSeating
        End Sub

#End Region

        ''' <summary>
        ''' Runs just before serialization. A Make, Model or Vin that is Nothing, empty or
        ''' whitespace is set to Nothing, and EmitDefaultValue:=False then leaves it out of the
        ''' output. ModelDscr, FuelType and BodyType are not touched, so an empty string in those is
        ''' still written.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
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
        ''' Runs after serialization and turns the values nulled above back into String.Empty. As a
        ''' result, the live object changes: a whitespace-only Make such as "  " reads as "" once
        ''' the object has been serialized.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_Vin Is Nothing Then
                m_Vin = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A Make, Model or Vin missing from the input is still Nothing here, because field
        ''' initializers do not run on this path. This resets them to the String.Empty a new
        ''' instance starts with. ModelDscr, FuelType and BodyType get no such reset.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_Vin Is Nothing Then
                m_Vin = String.Empty
            End If
        End Sub
    End Class
End Namespace
