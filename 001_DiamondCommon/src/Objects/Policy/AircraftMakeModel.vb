' Holds one aircraft make and model row, with its type, gear and wing ids, a hull value range, a
' status code and new and renewal date windows, for database loading and for DataContract
' transfer. Most fields carry a DataField that names a column and a DataMember that names a wire
' member. Every property setter hands its value to the inherited SetFieldValue with the DataMember
' name, not the property name. The three serialization callbacks work together around each write
' and after each read. Before writing, they turn blank text in Make, Model, ModelCode and Wing
' into Nothing so EmitDefaultValue:=False drops it, and afterwards they put String.Empty back.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
''' <summary>
''' DataLoader and DataTable both point at the Connection_Company connection and the
''' AircraftMakeModel table, and the DataTable column list names aircraftmakemodel_id, the column
''' bound to m_AircraftMakeModel.
''' </summary>
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataLoader("Connection_Company", "AircraftMakeModel")>
<DataTable("Connection_Company", "AircraftMakeModel", "aircraftmakemodel_id", "aircraftmakemodel_id")>
<KnownType(GetType(Coverage))>
Public Class AircraftMakeModel
    Inherits InsTableObject
    Implements Interfaces.IStatusCode

#Region "CONSTRUCTORS"

    ''' <summary>
    ''' The string fields get String.Empty from their initializers when this constructor runs, but a
    ''' DataContractSerializer read skips both constructors and field initializers, which is why
    ''' OnDeserializedMethod sets the strings again.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region "PROPERTIES"

    ''' <summary>
    ''' Starts as Nothing, including after a read that lacks this member; the getter creates an
    ''' empty IdValue on first access, so code reading the property gets an object rather than
    ''' Nothing.
    ''' </summary>
    <DataField("aircraftmakemodel_id")>
    <DataMember(Name:="AircraftMakeModelId", EmitDefaultValue:=False)> _
    Protected m_AircraftMakeModel As IdValue

    Public Property AircraftMakeModelId As IdValue
        Get
            'IdValues are never null
            If m_AircraftMakeModel Is Nothing Then m_AircraftMakeModel = New IdValue
            Return m_AircraftMakeModel
        End Get
        Set(ByVal Value As IdValue)
            ' The setter has no null guard of its own; that guard runs only in the getter.
            SetFieldValue(m_AircraftMakeModel, Value, "AircraftMakeModelId")
        End Set
    End Property

    <DataField("aircraftmake_id")>
    <DataMember(Name:="AircraftMakeId", EmitDefaultValue:=False)> _
    Protected m_AircraftMakeId As Integer

    Public Property AircraftMakeId As Integer
        Get
            Return m_AircraftMakeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_AircraftMakeId, Value, "AircraftMakeId")
        End Set
    End Property

    ''' <summary>
    ''' Int16 limits the year to -32768..32767, and because of EmitDefaultValue:=False a Year of 0
    ''' is left out of the serialized output and reads back as 0.
    ''' </summary>
    <DataField("year")>
    <DataMember(Name:="Year", EmitDefaultValue:=False)> _
    Protected m_Year As Int16

    Public Property Year As Int16
        Get
            Return m_Year
        End Get
        Set(ByVal Value As Int16)
            SetFieldValue(m_Year, Value, "Year")
        End Set
    End Property

    ''' <summary>
    ''' Make has a DataMember but no DataField, unlike Model and ModelCode, so the table mapping on
    ''' this class names no column for it; it is one of the four strings the callbacks normalise.
    ''' </summary>
    <DataMember(Name:="Make", EmitDefaultValue:=False)> _
    Protected m_Make As String = String.Empty

    Public Property Make As String
        Get
            Return m_Make
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Make, Value, "Make")
        End Set
    End Property

    <DataField("model")>
    <DataMember(Name:="Model", EmitDefaultValue:=False)> _
    Protected m_Model As String = String.Empty

    Public Property Model As String
        Get
            Return m_Model
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Model, Value, "Model")
        End Set
    End Property

    <DataField("model_code")>
    <DataMember(Name:="ModelCode", EmitDefaultValue:=False)> _
    Protected m_ModelCode As String = String.Empty

    Public Property ModelCode As String
        Get
            Return m_ModelCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_ModelCode, Value, "ModelCode")
        End Set
    End Property

    <DataField("aircrafttype_id")>
    <DataMember(Name:="AircraftTypeId", EmitDefaultValue:=False)> _
    Protected m_AircraftTypeId As Integer

    Public Property AircraftTypeId As Integer
        Get
            Return m_AircraftTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_AircraftTypeId, Value, "AircraftTypeId")
        End Set
    End Property

    ''' <summary>
    ''' The property is called AircraftTypeDescription, but the field, the DataMember and the name
    ''' given to SetFieldValue all use AircraftTypeDscr; it is not in the callbacks, so an empty
    ''' value is still written and an absent one stays Nothing after a read.
    ''' </summary>
    <DataMember(Name:="AircraftTypeDscr", EmitDefaultValue:=False)> _
    Protected m_AircraftTypeDscr As String = String.Empty

    Public Property AircraftTypeDescription As String
        Get
            Return m_AircraftTypeDscr
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_AircraftTypeDscr, Value, "AircraftTypeDscr")
        End Set
    End Property

    <DataField("geartype_id")>
    <DataMember(Name:="GearTypeId", EmitDefaultValue:=False)> _
    Protected m_GearTypeId As Integer

    Public Property GearTypeId As Integer
        Get
            Return m_GearTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_GearTypeId, Value, "GearTypeId")
        End Set
    End Property

    ''' <summary>
    ''' Gear has no DataField and, unlike Wing, is not handled by the callbacks, so it behaves like
    ''' AircraftTypeDscr on write and read.
    ''' </summary>
    <DataMember(Name:="Gear", EmitDefaultValue:=False)> _
    Protected m_Gear As String = String.Empty

    Public Property Gear As String
        Get
            Return m_Gear
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Gear, Value, "Gear")
        End Set
    End Property

    <DataField("wingtype_id")>
    <DataMember(Name:="WingTypeId", EmitDefaultValue:=False)> _
    Protected m_WingTypeId As Integer

    Public Property WingTypeId As Integer
        Get
            Return m_WingTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_WingTypeId, Value, "WingTypeId")
        End Set
    End Property

    <DataMember(Name:="Wing", EmitDefaultValue:=False)> _
    Protected m_Wing As String = String.Empty

    Public Property Wing As String
        Get
            Return m_Wing
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Wing, Value, "Wing")
        End Set
    End Property

    ''' <summary>
    ''' EmitDefaultValue:=False omits False from the output, and a reader that finds the member
    ''' missing leaves the field at False, so the value still survives a round trip.
    ''' </summary>
    <DataField("is_conforming")>
    <DataMember(Name:="Conforming", EmitDefaultValue:=False)> _
    Protected m_Conforming As Boolean

    Public Property Conforming As Boolean
        Get
            Return m_Conforming
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_Conforming, Value, "Conforming")
        End Set
    End Property

    ''' <summary>
    ''' The field and wire name say DetailStatusCode, while the property implements
    ''' IStatusCode.StatusCode, so code that works through that interface reads and writes this
    ''' column.
    ''' </summary>
    <DataField("detailstatuscode_id")>
    <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> _
    Protected m_DetailStatusCode As Integer

    Public Property StatusCode As Integer Implements Interfaces.IStatusCode.StatusCode
        Get
            Return m_DetailStatusCode
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_DetailStatusCode, Value, "DetailStatusCode")
        End Set
    End Property

    ''' <summary>
    ''' Min and max hull values are stored independently of each other, and a value of 0 for either
    ''' is omitted on write and restored as 0 on read.
    ''' </summary>
    <DataField("hull_min_value")>
    <DataMember(Name:="MinHullValue", EmitDefaultValue:=False)> _
    Protected m_MinHullValue As Decimal

    Public Property MinHullValue As Decimal
        Get
            Return m_MinHullValue
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_MinHullValue, Value, "MinHullValue")
        End Set
    End Property

    <DataField("hull_max_value")>
    <DataMember(Name:="MaxHullValue", EmitDefaultValue:=False)> _
    Protected m_MaxHullValue As Decimal

    Public Property MaxHullValue As Decimal
        Get
            Return m_MaxHullValue
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_MaxHullValue, Value, "MaxHullValue")
        End Set
    End Property

    ''' <summary>
    ''' Each of the four dates defaults to Date.MinValue, which EmitDefaultValue:=False omits, so an
    ''' unset date travels as a missing member and reads back as Date.MinValue.
    ''' </summary>
    <DataField("new_effective_date")>
    <DataMember(Name:="NewEffDate", EmitDefaultValue:=False)> _
    Protected m_NewEffDate As Date

    Public Property NewEffDate As Date
        Get
            Return m_NewEffDate
        End Get
        Set(ByVal Value As Date)
            SetFieldValue(m_NewEffDate, Value, "NewEffDate")
        End Set
    End Property

    <DataField("new_expiration_date")>
    <DataMember(Name:="NewExpDate", EmitDefaultValue:=False)> _
    Protected m_NewExpDate As Date

    Public Property NewExpDate As Date
        Get
            Return m_NewExpDate
        End Get
        Set(ByVal Value As Date)
            SetFieldValue(m_NewExpDate, Value, "NewExpDate")
        End Set
    End Property

    <DataField("ren_effective_date")>
    <DataMember(Name:="RenEffDate", EmitDefaultValue:=False)> _
    Protected m_RenEffDate As Date

    Public Property RenEffDate As Date
        Get
            Return m_RenEffDate
        End Get
        Set(ByVal Value As Date)
            SetFieldValue(m_RenEffDate, Value, "RenEffDate")
        End Set
    End Property

    <DataField("ren_expiration_date")>
    <DataMember(Name:="RenExpDate", EmitDefaultValue:=False)> _
    Protected m_RenExpDate As Date

    Public Property RenExpDate As Date
        Get
            Return m_RenExpDate
        End Get
        Set(ByVal Value As Date)
            SetFieldValue(m_RenExpDate, Value, "RenExpDate")
        End Set
    End Property

#End Region '/PROPERTIES

#Region "Serialization Handlers"

    'On serializing, prevent empty strings from getting sent over to the client
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' IsNullOrWhiteSpace catches Nothing, String.Empty and space-only text. For example, Make
        ' = "  " becomes Nothing here and is left out of the output, and after OnSerializedMethod
        ' the object holds String.Empty, not the two spaces.
        If String.IsNullOrWhiteSpace(m_Make) Then
            m_Make = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Model) Then
            m_Model = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ModelCode) Then
            m_ModelCode = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Wing) Then
            m_Wing = Nothing
        End If
    End Sub

    'After serializing, reset nulls back to empty strings
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Runs after the write is finished and undoes the nulling above, so the live object holds
        ' String.Empty again; a field a caller set to Nothing before serializing also ends up as
        ' String.Empty.
        If m_Make Is Nothing Then
            m_Make = String.Empty
        End If
        If m_Model Is Nothing Then
            m_Model = String.Empty
        End If
        If m_ModelCode Is Nothing Then
            m_ModelCode = String.Empty
        End If
        If m_Wing Is Nothing Then
            m_Wing = String.Empty
        End If
    End Sub

    'After deserializing, reset nulls back to empty strings
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Members the sender omitted arrive as Nothing because no initializer ran on this
        ' instance; this puts back the String.Empty default for the same four strings that
        ' OnSerializingMethod can null.
        If m_Make Is Nothing Then
            m_Make = String.Empty
        End If
        If m_Model Is Nothing Then
            m_Model = String.Empty
        End If
        If m_ModelCode Is Nothing Then
            m_ModelCode = String.Empty
        End If
        If m_Wing Is Nothing Then
            m_Wing = String.Empty
        End If
    End Sub

#End Region

End Class
End Namespace
