' Holds one row of the ModelISOMotorcycle table, keyed by modelisomotorcycle_id and carrying
' DataLoader and DataTable attributes for that table. It maps rows both to and from the shared
' VehicleInfoLookupResults shape. Every setter except the id's goes through the base class
' SetFieldValue with the property name, so ConvertFromGeneric, which uses the setters, passes each
' copied value through it. ConvertToGeneric exports a subset of the columns and ConvertFromGeneric
' imports a smaller one, so a round trip does not carry every field. Serialization callbacks clear
' six blank strings before writing, then restore String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.VehicleInfoLookup

    <Serializable()>
    <DataContract(NameSpace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ModelISOMotorcycle")>
    <DataTable("Connection_Company", "ModelISOMotorcycle", "modelisomotorcycle_id", New String() {"modelisomotorcycle_id"})>
    Public Class ModelISOMCLookup
        Inherits InsTableObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' This is the key column. Its property writes the field directly rather than through
        ''' SetFieldValue, and neither conversion sets it from a generic result.
        ''' </summary>
        <DataField("modelisomotorcycle_id"), DataMember(name:="ModelISOMCId", EmitDefaultValue:=False)> Protected m_ModelISOMCId As Integer
        <DataField("vin"), DataMember(name:="Vin", EmitDefaultValue:=False)> Protected m_Vin As String = String.Empty
        <DataField("year"), DataMember(name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
        ''' <summary>
        ''' CircularNumber and DetailStatusCodeId are stored and serialized, but neither conversion
        ''' copies them.
        ''' </summary>
        <DataField("circular_number"), DataMember(name:="CircularNumber", EmitDefaultValue:=False)> Protected m_CircularNumber As Integer
        <DataField("model"), DataMember(name:="Model", EmitDefaultValue:=False)> Protected m_Model As String = String.Empty
        ''' <summary>
        ''' TrimName starts as String.Empty but is not among the fields the serialization callbacks
        ''' clear, so an empty TrimName is still written.
        ''' </summary>
        <DataField("trim_name"), DataMember(name:="TrimName", EmitDefaultValue:=False)> Protected m_TrimName As String = String.Empty
        <DataField("modelisomotorcyclemake_id"), DataMember(name:="MakeId", EmitDefaultValue:=False)> Protected m_MakeId As Integer
        ''' <summary>
        ''' The body type and vehicle type ids come from columns whose names end in
        ''' vehicleinfolookupindicator_id. Both conversions copy them as raw integers.
        ''' </summary>
        <DataField("bodytype_vehicleinfolookupindicator_id"), DataMember(name:="BodyTypeId", EmitDefaultValue:=False)> Protected m_BodyTypeId As Integer
        <DataField("vehicletype_vehicleinfolookupindicator_id"), DataMember(name:="VehicleTypeId", EmitDefaultValue:=False)> Protected m_VehicleTypeId As Integer
        <DataField("detailstatuscode_id"), DataMember(name:="DetailStatusCodeId", EmitDefaultValue:=False)> Protected m_DetailStatusCodeId As Integer
        ''' <summary>
        ''' The four fields from make to cc_code carry a second True argument on DataField. Of
        ''' these, only Make is mapped by the conversions; TypeCode, MSRPCode and CCCode are never
        ''' copied.
        ''' </summary>
        <DataField("make", True), DataMember(name:="Make", EmitDefaultValue:=False)> Protected m_Make As String = String.Empty
        <DataField("type_code", True), DataMember(name:="TypeCode", EmitDefaultValue:=False)> Protected m_TypeCode As String = String.Empty
        <DataField("msrp_code", True), DataMember(name:="MSRPCode", EmitDefaultValue:=False)> Protected m_MSRPCode As String = String.Empty
        <DataField("cc_code", True), DataMember(name:="CCCode", EmitDefaultValue:=False)> Protected m_CCCode As String = String.Empty
#End Region

#Region " Properties "
        Public Property ModelISOMCId As Integer
            Get
                Return m_ModelISOMCId
            End Get

            Set(value As Integer)
                m_ModelISOMCId = value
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

        Public Property CircularNumber As Integer
            Get
                Return m_CircularNumber
            End Get

            Set(value As Integer)
                MyBase.SetFieldValue(m_CircularNumber, value, "CircularNumber")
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

        Public Property TrimName As String
            Get
                Return m_TrimName
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_TrimName, value, "TrimName")
            End Set
        End Property

        Public Property MakeId As Integer
            Get
                Return m_MakeId
            End Get

            Set(value As Integer)
                MyBase.SetFieldValue(m_MakeId, value, "MakeId")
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

        Public Property VehicleTypeId As Integer
            Get
                Return m_VehicleTypeId
            End Get

            Set(value As Integer)
                MyBase.SetFieldValue(m_VehicleTypeId, value, "VehicleTypeId")
            End Set
        End Property

        Public Property DetailStatusCodeId As Integer
            Get
                Return m_DetailStatusCodeId
            End Get

            Set(value As Integer)
                MyBase.SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId")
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

        Public Property TypeCode As String
            Get
                Return m_TypeCode
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_TypeCode, value, "TypeCode")
            End Set
        End Property

        Public Property MSRPCode As String
            Get
                Return m_MSRPCode
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_MSRPCode, value, "MSRPCode")
            End Set
        End Property

        Public Property CCCode As String
            Get
                Return m_CCCode
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_CCCode, value, "CCCode")
            End Set
        End Property
#End Region

#Region " Class Methods "
        ''' <summary>
        ''' Appends one new result per source row, in order, without clearing destination. An empty
        ''' source adds nothing, and a destination of Nothing makes Add throw once a row exists.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As InsCollection(Of ModelISOMCLookup), ByRef destination As InsCollection(Of VehicleInfoLookup.VehicleInfoLookupResults))
            For Each lookupItem In source
                Dim newItem As New VehicleInfoLookup.VehicleInfoLookupResults
                ConvertToGeneric(lookupItem, newItem)
                destination.Add(newItem)
            Next
        End Sub

        Public Shared Sub ConvertToGeneric(source As ModelISOMCLookup, ByRef destination As VehicleInfoLookup.VehicleInfoLookupResults)
            ' Id and ModelISOId both get the motorcycle row id. The type tag is ModelISOMC, which
            ' separates these rows from the HLDI ones.
            destination.Id = source.ModelISOMCId
            destination.VehicleInfoLookupTypeId = Diamond.Common.Enums.VehicleInfoLookupType.VehicleInfoLookupType.ModelISOMC
            destination.ModelISOId = source.ModelISOMCId
            destination.BodyTypeId = source.BodyTypeId
            destination.Make = source.Make
            destination.MakeId = source.MakeId
            destination.Model = source.Model
            destination.Vin = source.Vin
            destination.Year = source.Year
            destination.VehicleTypeId = source.VehicleTypeId
            destination.TrimName = source.TrimName
        End Sub

        ''' <summary>
        ''' Copies the eight descriptive fields from a generic result into an existing row through
        ''' its setters, so destination must not be Nothing. The row id, CircularNumber,
        ''' DetailStatusCodeId and the three code strings are left as they were.
        ''' </summary>
        Public Shared Sub ConvertFromGeneric(source As VehicleInfoLookup.VehicleInfoLookupResults, ByRef destination As ModelISOMCLookup)
            ' For example, converting a row to generic and back keeps Make and Year. ModelISOMCId
            ' keeps whatever the destination already held, because Id is not read back.
            destination.BodyTypeId = source.BodyTypeId
            destination.Make = source.Make
            destination.MakeId = source.MakeId
            destination.Model = source.Model
            destination.Vin = source.Vin
            destination.Year = source.Year
            destination.VehicleTypeId = source.VehicleTypeId
            destination.TrimName = source.TrimName
        End Sub


        ''' <summary>
        ''' EmitDefaultValue False skips members that are Nothing. Each of these six strings that is
        ''' empty or whitespace is therefore set to Nothing before writing, which leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Collapse empty strings to null to save the serialization bytes.
            If String.IsNullOrWhiteSpace(m_Vin) Then
                m_Vin = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Model) Then
                m_Model = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_TypeCode) Then
                m_TypeCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_MSRPCode) Then
                m_MSRPCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CCCode) Then
                m_CCCode = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Undoes the clearing once writing ends, so the object keeps non-null strings.
        ''' Whitespace-only text is restored as String.Empty, not as its former value.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_TypeCode Is Nothing Then m_TypeCode = String.Empty
            If m_MSRPCode Is Nothing Then m_MSRPCode = String.Empty
            If m_CCCode Is Nothing Then m_CCCode = String.Empty
        End Sub

        ''' <summary>
        ''' A deserialized instance skips field initializers, so any of the six strings omitted from
        ''' the stream would stay Nothing. This resets them to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_TypeCode Is Nothing Then m_TypeCode = String.Empty
            If m_MSRPCode Is Nothing Then m_MSRPCode = String.Empty
            If m_CCCode Is Nothing Then m_CCCode = String.Empty
        End Sub

#End Region

    End Class

End Namespace
