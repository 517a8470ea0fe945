' Holds one mobile home record of a policy image as a serializable object. Each field is mapped
' both to a database column through DataField and to a data contract member through DataMember.
' Every property setter passes the new value, the member name and True to the inherited
' SetFieldValue rather than assigning the field itself. The unit number is exposed through the
' IPDetObjWithUnitNum members, which report the names used for it. Three data contract callbacks
' keep the four string fields non-null in memory while letting blank ones drop out of the
' serialized form.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' The DataTable attribute ties the class to the MobileHome table and lists policy_id,
    ''' policyimage_num and mobilehome_num after the empty third argument; mobilehome_num is also
    ''' the DataField of m_MobileHomeNum.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "MobileHome", "", "policy_id", "policyimage_num", "mobilehome_num")> _
    Public Class MobileHome
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum

        ''' <summary>
        ''' Starts as a new IdValue, but a data contract deserializer does not run field
        ''' initializers, so after deserialization this is Nothing when the member was absent; the
        ''' UnitNum getter covers that case.
        ''' </summary>
        <DataField("mobilehome_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeNum")> _
        Protected m_MobileHomeNum As IdValue = New IdValue

        ''' <summary>
        ''' The string fields start as String.Empty, and the callbacks in the Data Contract region
        ''' put String.Empty back after each serialization and deserialization.
        ''' </summary>
        <DataField("mobilehome_make")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeMake")> _
        Protected m_MobileHomeMake As String = String.Empty

        <DataField("mobilehome_model")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeModel")> _
        Protected m_MobileHomeModel As String = String.Empty

        <DataField("mobilehome_vin")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeVIN")> _
        Protected m_MobileHomeVIN As String = String.Empty

        ''' <summary>
        ''' The measure of the length of the home.
        ''' </summary>
        <DataField("mobilehome_length")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeLength")> _
        Protected m_MobileHomeLength As Integer

        ''' <summary>
        ''' The width of the home
        ''' </summary>
        <DataField("mobilehome_width")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeWidth")> _
        Protected m_MobileHomeWidth As Integer

        ''' <summary>
        ''' Cost new of the home
        ''' </summary>
        <DataField("mobilehome_cost_new")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeCostNew")> _
        Protected m_MobileHomeCostNew As Decimal

        ''' <summary>
        ''' Tie down type
        ''' </summary>
        <DataField("mobilehometiedowntype_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeTieDownTypeId")> _
        Protected m_MobileHomeTieDownTypeId As Integer

        ''' <summary>
        ''' Purchase price
        ''' </summary>
        <DataField("mobilehome_purchase_price")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomePurchasePrice")> _
        Protected m_MobileHomePurchasePrice As Decimal

        ''' <summary>
        ''' Indicator if the home is in a park
        ''' </summary>
        <DataField("mobilehome_in_park")> _
        <DataMember(EmitDefaultValue:=False, Name:="HomeInPark")> _
        Protected m_HomeInPark As Boolean

        ''' <summary>
        ''' Name of the park
        ''' </summary>
        <DataField("mobilehome_park_name")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeParkName")> _
        Protected m_MobileHomeParkName As String = String.Empty

        ''' <summary>
        ''' Skirt Type
        ''' </summary>
        <DataField("mobilehomeskirttype_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="MobileHomeSkirtTypeId")> _
        Protected m_MobileHomeSkirtTypeId As Integer

        ''' <summary>
        ''' Indicator if the home has a permanent foundation or not. 
        ''' </summary>
        <DataField("permanent_foundation")> _
        <DataMember(EmitDefaultValue:=False, Name:="PermanentFoundation")> _
        Protected m_PermanentFoundation As Boolean

        ''' <summary>
        ''' Returns the data member name under which the unit number is serialized and passed to
        ''' SetFieldValue, not the name of the UnitNum property itself.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "MobileHomeNum"
        End Function

        ''' <summary>
        ''' Companion to ParentUnitNumPropertyName that reports a column name rather than a member
        ''' name for the unit number.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "MobileHome_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub

        ''' <summary>
        ''' The getter recreates the IdValue when the field is Nothing, as it can be after
        ''' deserialization, so callers get an object back; this lazy creation writes the field
        ''' directly and does not go through SetFieldValue.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_MobileHomeNum Is Nothing Then
                    m_MobileHomeNum = New IdValue
                End If
                Return m_MobileHomeNum
            End Get
            Set(value As IdValue)
                ' Passes the name MobileHomeNum, not UnitNum, to SetFieldValue, matching the data
                ' member name of the field.
                SetFieldValue(m_MobileHomeNum, value, "MobileHomeNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Each property below follows one pattern: the getter returns the field as stored and the
        ''' setter hands the field, the new value, the data member name and True to SetFieldValue,
        ''' so whatever that base method does on a change applies to every field alike.
        ''' </summary>
        Public Property MobileHomeMake() As String
            Get
                Return m_MobileHomeMake
            End Get
            Set(value As String)
                SetFieldValue(m_MobileHomeMake, value, "MobileHomeMake", True)
            End Set
        End Property

        Public Property MobileHomeModel() As String
            Get
                Return m_MobileHomeModel
            End Get
            Set(value As String)
                SetFieldValue(m_MobileHomeModel, value, "MobileHomeModel", True)
            End Set
        End Property

        Public Property MobileHomeVIN() As String
            Get
                Return m_MobileHomeVIN
            End Get
            Set(value As String)
                SetFieldValue(m_MobileHomeVIN, value, "MobileHomeVIN", True)
            End Set
        End Property

        ''' <summary>
        ''' Length and width are whole numbers; with EmitDefaultValue False a zero is left out of
        ''' the serialized form and reads back as zero.
        ''' </summary>
        Public Property MobileHomeLength() As Integer
            Get
                Return m_MobileHomeLength
            End Get
            Set(value As Integer)
                SetFieldValue(m_MobileHomeLength, value, "MobileHomeLength", True)
            End Set
        End Property

        Public Property MobileHomeWidth() As Integer
            Get
                Return m_MobileHomeWidth
            End Get
            Set(value As Integer)
                SetFieldValue(m_MobileHomeWidth, value, "MobileHomeWidth", True)
            End Set
        End Property

        ''' <summary>
        ''' Cost new and purchase price are separate Decimal fields; neither is derived from the
        ''' other here, and a zero amount is not emitted.
        ''' </summary>
        Public Property MobileHomeCostNew() As Decimal
            Get
                Return m_MobileHomeCostNew
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MobileHomeCostNew, value, "MobileHomeCostNew", True)
            End Set
        End Property

        ''' <summary>
        ''' Tie down and skirt types are stored as integer ids only; no lookup of what an id means
        ''' happens in this class.
        ''' </summary>
        Public Property MobileHomeTieDownTypeId() As Integer
            Get
                Return m_MobileHomeTieDownTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_MobileHomeTieDownTypeId, value, "MobileHomeTieDownTypeId", True)
            End Set
        End Property

        Public Property MobileHomePurchasePrice() As Decimal
            Get
                Return m_MobileHomePurchasePrice
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MobileHomePurchasePrice, value, "MobileHomePurchasePrice", True)
            End Set
        End Property

        ''' <summary>
        ''' HomeInPark and MobileHomeParkName are set independently; nothing here clears the park
        ''' name when HomeInPark becomes False, and a False value is omitted when serialized.
        ''' </summary>
        Public Property HomeInPark() As Boolean
            Get
                Return m_HomeInPark
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HomeInPark, value, "HomeInPark", True)
            End Set
        End Property

        Public Property MobileHomeParkName() As String
            Get
                Return m_MobileHomeParkName
            End Get
            Set(value As String)
                SetFieldValue(m_MobileHomeParkName, value, "MobileHomeParkName", True)
            End Set
        End Property

        Public Property MobileHomeSkirtTypeId() As Integer
            Get
                Return m_MobileHomeSkirtTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_MobileHomeSkirtTypeId, value, "MobileHomeSkirtTypeId", True)
            End Set
        End Property

        Public Property PermanentFoundation() As Boolean
            Get
                Return m_PermanentFoundation
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PermanentFoundation, value, "PermanentFoundation", True)
            End Set
        End Property

#Region " Data Contract "
        ''' <summary>
        ''' Runs just before writing: a string that is Nothing, empty or all whitespace becomes
        ''' Nothing so that, with EmitDefaultValue False, its member is not written. For example a
        ''' VIN of three spaces is left out entirely.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_MobileHomeMake) Then m_MobileHomeMake = Nothing
            If String.IsNullOrWhiteSpace(m_MobileHomeModel) Then m_MobileHomeModel = Nothing
            If String.IsNullOrWhiteSpace(m_MobileHomeVIN) Then m_MobileHomeVIN = Nothing
            If String.IsNullOrWhiteSpace(m_MobileHomeParkName) Then m_MobileHomeParkName = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes the Nothing values set in OnSerializingMethod, so the live
        ''' object goes back to String.Empty; a VIN that was three spaces before serialization is
        ''' String.Empty afterwards, not its old text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_MobileHomeMake Is Nothing Then m_MobileHomeMake = String.Empty
            If m_MobileHomeModel Is Nothing Then m_MobileHomeModel = String.Empty
            If m_MobileHomeVIN Is Nothing Then m_MobileHomeVIN = String.Empty
            If m_MobileHomeParkName Is Nothing Then m_MobileHomeParkName = String.Empty
        End Sub

        ''' <summary>
        ''' An omitted member leaves its field Nothing, since deserialization does not run the
        ''' String.Empty initializers, so each of the four strings is put back to String.Empty here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_MobileHomeMake Is Nothing Then m_MobileHomeMake = String.Empty
            If m_MobileHomeModel Is Nothing Then m_MobileHomeModel = String.Empty
            If m_MobileHomeVIN Is Nothing Then m_MobileHomeVIN = String.Empty
            If m_MobileHomeParkName Is Nothing Then m_MobileHomeParkName = String.Empty
        End Sub
#End Region

    End Class
End Namespace
