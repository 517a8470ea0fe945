' Holds one vehicle record: VIN, registration state, year, make, model, disposition and type,
' stored in protected fields that each carry a source field name and a data-contract member name.
' The public properties read those fields directly, and most setters pass the new value through
' the inherited SetFieldValue along with the property name. Three serialization callbacks wrap
' data-contract serialization. Blank strings are nulled before writing so that they are left out
' of the output. They are then reset to String.Empty after writing and after reading, so the six
' string fields do not stay Nothing once a callback has run.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

#Region "CV01 Class - InsObject"
    ''' <summary>
    ''' <para>The CV01 provides a class that represents a CV01 object.</para>
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")>
    Public Class CV01
        Inherits InsObject
#Region "Constructors"
        ''' <summary>
        ''' Constructs a new CV01 class object.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region

#Region "Declared Variables"
        ''' <summary>
        ''' Each field has two names: DataField gives the source field name and DataMember gives the
        ''' serialized name. With EmitDefaultValue False, a Nothing string or a zero integer is left
        ''' out of the serialized output.
        ''' </summary>
        <DataField("vin")>
        <DataMember(Name:="VIN", EmitDefaultValue:=False)>
        Protected m_VIN As String

        ''' <summary>
        ''' The numeric id and the state text in the next field are stored and set separately.
        ''' Nothing here keeps the two in step.
        ''' </summary>
        <DataField("license_state_id")>
        <DataMember(Name:="VehicleRegisteredStateId", EmitDefaultValue:=False)>
        Protected m_VehicleRegisteredStateId As Integer

        <DataField("license_state")>
        <DataMember(Name:="VehicleRegisteredState", EmitDefaultValue:=False)>
        Protected m_VehicleRegisteredState As String

        ''' <summary>
        ''' A year of 0 is the Integer default, so it is never emitted. A reader that finds the
        ''' member missing gets 0 back.
        ''' </summary>
        <DataField("year")>
        <DataMember(Name:="VehicleYear", EmitDefaultValue:=False)>
        Protected m_VehicleYear As Integer

        <DataField("make")>
        <DataMember(Name:="VehicleMake", EmitDefaultValue:=False)>
        Protected m_VehicleMake As String

        <DataField("model")>
        <DataMember(Name:="VehicleModel", EmitDefaultValue:=False)>
        Protected m_VehicleModel As String

        <DataField("disposition")>
        <DataMember(Name:="VehicleDisposition", EmitDefaultValue:=False)>
        Protected m_VehicleDisposition As String

        <DataField("vehicle_type")>
        <DataMember(Name:="VehicleType", EmitDefaultValue:=False)>
        Protected m_VehicleType As String

        ''' <summary>
        ''' The source field name here is vehicletype_id, while the text field above uses
        ''' vehicle_type. Both names must match the source exactly as written.
        ''' </summary>
        <DataField("vehicletype_id")>
        <DataMember(Name:="VehicleTypeId", EmitDefaultValue:=False)>
        Protected m_VehicleTypeId As Integer
#End Region

#Region "Properties"
        Public Property VIN As String
            Get
                Return Me.m_VIN
            End Get
            Set(value As String)
                ' The fourth argument, True, is the same in every SetFieldValue call in this
                ' class.
                SetFieldValue(m_VIN, value, "VIN", True)
            End Set
        End Property

        Public Property VehicleRegisteredStateId As Integer
            Get
                Return Me.m_VehicleRegisteredStateId
            End Get
            Set(value As Integer)
                ' Unlike most setters, this one writes the field directly and does not call
                ' SetFieldValue.
                m_VehicleRegisteredStateId = value
            End Set
        End Property

        Public Property VehicleRegisteredState As String
            Get
                Return Me.m_VehicleRegisteredState
            End Get
            Set(value As String)
                SetFieldValue(m_VehicleRegisteredState, value, "VehicleRegisteredState", True)
            End Set
        End Property

        Public Property VehicleYear As Integer
            Get
                Return Me.m_VehicleYear
            End Get
            Set(value As Integer)
                SetFieldValue(m_VehicleYear, value, "VehicleYear", True)
            End Set
        End Property

        Public Property VehicleMake As String
            Get
                Return Me.m_VehicleMake
            End Get
            Set(value As String)
                SetFieldValue(m_VehicleMake, value, "VehicleMake", True)
            End Set
        End Property

        Public Property VehicleModel As String
            Get
                Return Me.m_VehicleModel
            End Get
            Set(value As String)
                SetFieldValue(m_VehicleModel, value, "VehicleModel", True)
            End Set
        End Property

        Public Property VehicleDisposition As String
            Get
                Return Me.m_VehicleDisposition
            End Get
            Set(value As String)
                SetFieldValue(m_VehicleDisposition, value, "VehicleDisposition", True)
            End Set
        End Property

        Public Property VehicleType As String
            Get
                Return Me.m_VehicleType
            End Get
            Set(value As String)
                SetFieldValue(m_VehicleType, value, "VehicleType", True)
            End Set
        End Property

        Public Property VehicleTypeId As Integer
            Get
                Return Me.m_VehicleTypeId
            End Get
            Set(value As Integer)
                ' Like VehicleRegisteredStateId, this setter assigns the field directly instead of
                ' going through SetFieldValue.
                m_VehicleTypeId = value
            End Set
        End Property
#End Region

#Region "Serialization Callbacks"
        ''' <summary>Assigns null values to strings before serialization. INTERNAL use only.</summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace catches both empty and whitespace-only text. For example, a make
            ' of "   " becomes Nothing here, so it is omitted from the output instead of being
            ' written as blanks.
            If String.IsNullOrWhiteSpace(Me.m_VIN) = True Then Me.m_VIN = Nothing
            If String.IsNullOrWhiteSpace(Me.m_VehicleRegisteredState) = True Then Me.m_VehicleRegisteredState = Nothing
            If String.IsNullOrWhiteSpace(Me.m_VehicleMake) = True Then Me.m_VehicleMake = Nothing
            If String.IsNullOrWhiteSpace(Me.m_VehicleModel) = True Then Me.m_VehicleModel = Nothing
            If String.IsNullOrWhiteSpace(Me.m_VehicleDisposition) = True Then Me.m_VehicleDisposition = Nothing
            If String.IsNullOrWhiteSpace(Me.m_VehicleType) = True Then Me.m_VehicleType = Nothing
        End Sub
        ''' <summary>Assigns String.Empty values to nulled strings after serialization. INTERNAL use only.</summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores String.Empty for anything nulled before writing. Whitespace content is
            ' not brought back, so a VIN that held "  " before serialization holds "" afterwards.
            If Me.m_VIN Is Nothing Then Me.m_VIN = String.Empty
            If Me.m_VehicleRegisteredState Is Nothing Then Me.m_VehicleRegisteredState = String.Empty
            If Me.m_VehicleMake Is Nothing Then Me.m_VehicleMake = String.Empty
            If Me.m_VehicleModel Is Nothing Then Me.m_VehicleModel = String.Empty
            If Me.m_VehicleDisposition Is Nothing Then Me.m_VehicleDisposition = String.Empty
            If Me.m_VehicleType Is Nothing Then Me.m_VehicleType = String.Empty
        End Sub
        ''' <summary>Sets any nulled string values with String.Empty after deserialization. INTERNAL use only.</summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members that were omitted on the wire come back as Nothing, because the
            ' data-contract serializer does not run the constructor. These lines swap Nothing for
            ' String.Empty, so after deserialization the six string properties return "" instead
            ' of Nothing. The two id fields and the year stay at 0 when their members are missing.
            If Me.m_VIN Is Nothing Then Me.m_VIN = String.Empty
            If Me.m_VehicleRegisteredState Is Nothing Then Me.m_VehicleRegisteredState = String.Empty
            If Me.m_VehicleMake Is Nothing Then Me.m_VehicleMake = String.Empty
            If Me.m_VehicleModel Is Nothing Then Me.m_VehicleModel = String.Empty
            If Me.m_VehicleDisposition Is Nothing Then Me.m_VehicleDisposition = String.Empty
            If Me.m_VehicleType Is Nothing Then Me.m_VehicleType = String.Empty
        End Sub
#End Region

    End Class
#End Region

End Namespace
