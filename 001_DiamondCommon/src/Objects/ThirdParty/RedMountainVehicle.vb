' Holds the returned figures for one vehicle within a transmission. It keeps descriptive text such
' as body, engine, manufacturer, model, class and VIN, along with numeric codes, year and age, a
' score and a score range, and counts of owners, accidents, history entries and recalls. It also
' keeps odometer figures and flags, plus child collections of history records and ownership
' activities. A vehicle has no id of its own; it carries the transmission's id and a vehicle
' number, and both columns are named in its DataTable attribute. As in RedMountainTransmission,
' every property setter goes through the inherited SetFieldValue, and the Children property
' exposes the two collections by key. Three serialization callbacks swap blank strings for Nothing
' only while writing and restore String.Empty afterwards and after reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty

    <Serializable, _
        DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
        KnownType(GetType(RedMountainHistoryRecord)), _
        KnownType(GetType(RedMountainOwnershipActivity)), _
        DataLoader("Connection_Company", "RedMountainVehicle"), _
        DataTable("Connection_Company", "RedMountainVehicle", "", "redmountaintransmission_id", "vehicle_num")> _
    Partial Public Class RedMountainVehicle
        Inherits InsPolicyObject

#Region "Class Field Declarations"

        ''' <summary>
        ''' Same IdValue type and column name as the id field on RedMountainTransmission. This
        ''' shared column is the only link back to the parent transmission in this class.
        ''' </summary>
        <DataField("redmountaintransmission_id"), DataMember(Name:="RedMountainTransmissionId", EmitDefaultValue:=False)> Protected m_RedMountainTransmissionId As IdValue
        ''' <summary>
        ''' Named alongside redmountaintransmission_id in the DataTable attribute. A VehicleNum of 0
        ''' is not written when serializing because of EmitDefaultValue:=False, and it reads back as
        ''' 0.
        ''' </summary>
        <DataField("vehicle_num"), DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> Protected m_VehicleNum As Integer
        ''' <summary>
        ''' The eight string fields start as String.Empty. The callbacks at the end of the class
        ''' change blanks to Nothing only for the duration of a serialization write, so callers
        ''' otherwise see "" rather than Nothing.
        ''' </summary>
        <DataField("body"), DataMember(Name:="Body", EmitDefaultValue:=False)> Protected m_Body As String = String.Empty
        <DataField("country"), DataMember(Name:="Country", EmitDefaultValue:=False)> Protected m_Country As String = String.Empty
        <DataField("engine"), DataMember(Name:="Engine", EmitDefaultValue:=False)> Protected m_Engine As String = String.Empty
        <DataField("manufacturer"), DataMember(Name:="Manufacturer", EmitDefaultValue:=False)> Protected m_Manufacturer As String = String.Empty
        ''' <summary>
        ''' Numeric codes are stored as Integer, so an absent value and 0 look the same: both read
        ''' as 0 and neither is written when serializing.
        ''' </summary>
        <DataField("manufacturer_code"), DataMember(Name:="ManufacturerCode", EmitDefaultValue:=False)> Protected m_ManufacturerCode As Integer
        <DataField("model"), DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String = String.Empty
        ''' <summary>
        ''' ResultCode and ResultMessage are stored without any check or link between them here. Any
        ''' interpretation of the code lies with the code that reads this object.
        ''' </summary>
        <DataField("result_code"), DataMember(Name:="ResultCode", EmitDefaultValue:=False)> Protected m_ResultCode As Integer
        <DataField("result_message"), DataMember(Name:="ResultMessage", EmitDefaultValue:=False)> Protected m_ResultMessage As String = String.Empty
        <DataField("series_code"), DataMember(Name:="SeriesCode", EmitDefaultValue:=False)> Protected m_SeriesCode As Integer
        <DataField("vehicle_class"), DataMember(Name:="VehicleClass", EmitDefaultValue:=False)> Protected m_VehicleClass As String = String.Empty
        <DataField("vin"), DataMember(Name:="VIN", EmitDefaultValue:=False)> Protected m_VIN As String = String.Empty
        ''' <summary>
        ''' Year and Age are separate stored columns. Neither is computed from the other in this
        ''' class, so code that changes one must set the other itself if they are to agree.
        ''' </summary>
        <DataField("year"), DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
        <DataField("age"), DataMember(Name:="Age", EmitDefaultValue:=False)> Protected m_Age As Integer
        ''' <summary>
        ''' The range is kept as two independent integers. Nothing here enforces that Low is at most
        ''' High, or that Score falls between them.
        ''' </summary>
        <DataField("compare_score_range_high"), DataMember(Name:="CompareScoreRangeHigh", EmitDefaultValue:=False)> Protected m_CompareScoreRangeHigh As Integer
        <DataField("compare_score_range_low"), DataMember(Name:="CompareScoreRangeLow", EmitDefaultValue:=False)> Protected m_CompareScoreRangeLow As Integer
        ''' <summary>
        ''' These counts are plain stored totals. OwnerCount and HistoryCount are not derived from
        ''' the sizes of RedMountainOwnershipActivities or RedMountainhistoryRecords, so a count and
        ''' its collection can differ.
        ''' </summary>
        <DataField("owner_count"), DataMember(Name:="OwnerCount", EmitDefaultValue:=False)> Protected m_OwnerCount As Integer
        <DataField("score"), DataMember(Name:="Score", EmitDefaultValue:=False)> Protected m_Score As Integer
        <DataField("accident_count"), DataMember(Name:="AccidentCount", EmitDefaultValue:=False)> Protected m_AccidentCount As Integer
        <DataField("history_count"), DataMember(Name:="HistoryCount", EmitDefaultValue:=False)> Protected m_HistoryCount As Integer
        ''' <summary>
        ''' EstimatedAverageMiles and LastOdometer are whole numbers. A value of 0 is omitted on
        ''' serialization and cannot be told apart from "not supplied".
        ''' </summary>
        <DataField("estimated_average_miles"), DataMember(Name:="EstimatedAverageMiles", EmitDefaultValue:=False)> Protected m_EstimatedAverageMiles As Integer
        <DataField("last_odometer"), DataMember(Name:="LastOdometer", EmitDefaultValue:=False)> Protected m_LastOdometer As Integer
        ''' <summary>
        ''' Boolean flags default to False. With EmitDefaultValue:=False, a False flag is left out
        ''' of the serialized form and reads back as False, so only True values appear in output.
        ''' </summary>
        <DataField("is_mixed_odometer"), DataMember(Name:="MixedOdometer", EmitDefaultValue:=False)> Protected m_MixedOdometer As Boolean
        <DataField("is_odometer"), DataMember(Name:="Odometer", EmitDefaultValue:=False)> Protected m_Odometer As Boolean
        <DataField("recall_count"), DataMember(Name:="RecallCount", EmitDefaultValue:=False)> Protected m_RecallCount As Integer
        <DataField("is_recall_data_available"), DataMember(Name:="RecallDataAvailable", EmitDefaultValue:=False)> Protected m_RecallDataAvailable As Boolean
        <DataField("is_roll_back"), DataMember(Name:="Rollback", EmitDefaultValue:=False)> Protected m_Rollback As Boolean
        ''' <summary>
        ''' Has no DataMember and is marked NonSerialized, so it is never carried across
        ''' serialization. It is rebuilt lazily by the Children property.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of RedMountainVehicle)

#End Region

#Region "Public Properties"

        Public Property RedMountainTransmissionId As IdValue
            Get
                ' Created on first read, so this getter never returns Nothing, even after input
                ' that left the member out.
                If m_RedMountainTransmissionId Is Nothing Then m_RedMountainTransmissionId = New IdValue
                Return m_RedMountainTransmissionId
            End Get
            Set(value As IdValue)
                ' Like every setter in this class, assignment goes through the inherited
                ' SetFieldValue with the property name and True, rather than writing the field
                ' directly.
                SetFieldValue(m_RedMountainTransmissionId, value, "RedMountainTransmissionId", True)
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(value As Integer)
                ' Changing VehicleNum changes one of the two columns named in the DataTable
                ' attribute, not just a data value.
                SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

        Public Property Body As String
            Get
                Return m_Body
            End Get
            Set(value As String)
                SetFieldValue(m_Body, value, "Body", True)
            End Set
        End Property

        Public Property Country As String
            Get
                Return m_Country
            End Get
            Set(value As String)
                SetFieldValue(m_Country, value, "Country", True)
            End Set
        End Property

        Public Property Engine As String
            Get
                Return m_Engine
            End Get
            Set(value As String)
                SetFieldValue(m_Engine, value, "Engine", True)
            End Set
        End Property

        Public Property Manufacturer As String
            Get
                Return m_Manufacturer
            End Get
            Set(value As String)
                SetFieldValue(m_Manufacturer, value, "Manufacturer", True)
            End Set
        End Property

        Public Property ManufacturerCode As Integer
            Get
                Return m_ManufacturerCode
            End Get
            Set(value As Integer)
                SetFieldValue(m_ManufacturerCode, value, "ManufacturerCode", True)
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property

        Public Property ResultCode As Integer
            Get
                Return m_ResultCode
            End Get
            Set(value As Integer)
                SetFieldValue(m_ResultCode, value, "ResultCode", True)
            End Set
        End Property

        Public Property ResultMessage As String
            Get
                Return m_ResultMessage
            End Get
            Set(value As String)
                SetFieldValue(m_ResultMessage, value, "ResultMessage", True)
            End Set
        End Property

        Public Property SeriesCode As Integer
            Get
                Return m_SeriesCode
            End Get
            Set(value As Integer)
                SetFieldValue(m_SeriesCode, value, "SeriesCode", True)
            End Set
        End Property

        Public Property VehicleClass As String
            Get
                Return m_VehicleClass
            End Get
            Set(value As String)
                SetFieldValue(m_VehicleClass, value, "VehicleClass", True)
            End Set
        End Property

        Public Property VIN As String
            Get
                Return m_VIN
            End Get
            Set(value As String)
                ' A blank VIN is written as an absent member, not as an empty string, because
                ' OnSerializingMethod sets it to Nothing first.
                SetFieldValue(m_VIN, value, "VIN", True)
            End Set
        End Property

        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(value As Integer)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Age As Integer
            Get
                Return m_Age
            End Get
            Set(value As Integer)
                SetFieldValue(m_Age, value, "Age", True)
            End Set
        End Property

        Public Property CompareScoreRangeHigh As Integer
            Get
                Return m_CompareScoreRangeHigh
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompareScoreRangeHigh, value, "CompareScoreRangeHigh", True)
            End Set
        End Property

        Public Property CompareScoreRangeLow As Integer
            Get
                Return m_CompareScoreRangeLow
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompareScoreRangeLow, value, "CompareScoreRangeLow", True)
            End Set
        End Property

        Public Property OwnerCount As Integer
            Get
                Return m_OwnerCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_OwnerCount, value, "OwnerCount", True)
            End Set
        End Property

        Public Property Score As Integer
            Get
                Return m_Score
            End Get
            Set(value As Integer)
                SetFieldValue(m_Score, value, "Score", True)
            End Set
        End Property

        Public Property AccidentCount As Integer
            Get
                Return m_AccidentCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_AccidentCount, value, "AccidentCount", True)
            End Set
        End Property

        Public Property HistoryCount As Integer
            Get
                Return m_HistoryCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_HistoryCount, value, "HistoryCount", True)
            End Set
        End Property

        Public Property EstimatedAverageMiles As Integer
            Get
                Return m_EstimatedAverageMiles
            End Get
            Set(value As Integer)
                SetFieldValue(m_EstimatedAverageMiles, value, "EstimatedAverageMiles", True)
            End Set
        End Property

        Public Property LastOdometer As Integer
            Get
                Return m_LastOdometer
            End Get
            Set(value As Integer)
                ' Stored as Integer, so an odometer reading above Integer.MaxValue cannot be held
                ' in this field.
                SetFieldValue(m_LastOdometer, value, "LastOdometer", True)
            End Set
        End Property

        Public Property MixedOdometer As Boolean
            Get
                Return m_MixedOdometer
            End Get
            Set(value As Boolean)
                SetFieldValue(m_MixedOdometer, value, "MixedOdometer", True)
            End Set
        End Property

        Public Property Odometer As Boolean
            Get
                Return m_Odometer
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Odometer, value, "Odometer", True)
            End Set
        End Property

        Public Property RecallCount As Integer
            Get
                Return m_RecallCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_RecallCount, value, "RecallCount", True)
            End Set
        End Property

        Public Property RecallDataAvailable As Boolean
            Get
                Return m_RecallDataAvailable
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RecallDataAvailable, value, "RecallDataAvailable", True)
            End Set
        End Property

        Public Property Rollback As Boolean
            Get
                Return m_Rollback
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Rollback, value, "Rollback", True)
            End Set
        End Property

#End Region

#Region "Child Collections"
        ''' <summary>
        ''' The DataMember name is the serialized member name, spelled RedMountainhistoryRecords. It
        ''' must keep that exact spelling for existing serialized data to load into this field.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RedMountainhistoryRecords", EmitDefaultValue:=False)>
        Protected m_RedMountainHistoryRecords As InsCollection(Of RedMountainHistoryRecord)
        Public Property RedMountainhistoryRecords As InsCollection(Of RedMountainHistoryRecord)
            Get
                ' Lazy creation lets callers add history records without a null check, and a
                ' member missing from input reads as an empty collection.
                If m_RedMountainHistoryRecords Is Nothing Then m_RedMountainHistoryRecords = New InsCollection(Of RedMountainHistoryRecord)
                Return m_RedMountainHistoryRecords
            End Get
            Set(value As InsCollection(Of RedMountainHistoryRecord))
                ' Collection setters pass False as the last SetFieldValue argument, unlike the
                ' scalar setters above, which pass True.
                SetFieldValue(m_RedMountainHistoryRecords, value, "RedMountainHistoryRecords", False)
            End Set
        End Property
        ''' <summary>
        ''' With EmitDefaultValue:=False, this collection is omitted only while it is still Nothing.
        ''' Once the getter has run, an empty instance is written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RedMountainOwnershipActivities", EmitDefaultValue:=False)>
        Protected m_RedMountainOwnershipActivities As InsCollection(Of RedMountainOwnershipActivity)
        Public Property RedMountainOwnershipActivities As InsCollection(Of RedMountainOwnershipActivity)
            Get
                ' Same lazy creation as the history collection, so the getter never returns
                ' Nothing.
                If m_RedMountainOwnershipActivities Is Nothing Then m_RedMountainOwnershipActivities = New InsCollection(Of RedMountainOwnershipActivity)
                Return m_RedMountainOwnershipActivities
            End Get
            Set(value As InsCollection(Of RedMountainOwnershipActivity))
                ' Replacing the collection goes through SetFieldValue. Code that holds the old
                ' instance keeps a reference to a collection that is no longer attached.
                SetFieldValue(m_RedMountainOwnershipActivities, value, "RedMountainOwnershipActivities", False)
            End Set
        End Property

#End Region

#Region "Supporting Procedures"
        ''' <summary>
        ''' Lets inherited code reach the two child collections by key. Each entry pairs a key
        ''' string with lambdas that read or replace the collection through the public properties.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance and then reused. After deserialization m_Children is
                ' Nothing, so the first access rebuilds it.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of RedMountainVehicle)(MyBase.Children)
                    ' The key is spelled RedMountainHistoryRecords while the lambdas use the
                    ' RedMountainhistoryRecords property. x is the vehicle and y the new
                    ' collection, so a replacement made through this entry still passes through
                    ' the property setter.
                    m_Children.Add(Of InsCollection(Of RedMountainHistoryRecord))("RedMountainHistoryRecords", Function(x) x.RedMountainhistoryRecords, Sub(x, y) x.RedMountainhistoryRecords = y)
                    m_Children.Add(Of InsCollection(Of RedMountainOwnershipActivity))("RedMountainOwnershipActivities", Function(x) x.RedMountainOwnershipActivities, Sub(x, y) x.RedMountainOwnershipActivities = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before writing. Each blank or whitespace-only string becomes Nothing so
        ''' EmitDefaultValue:=False leaves it out. Integers, flags and collections are not touched
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' For example, a Body of " " is Nothing during the write, so no Body member appears in
            ' the output.
            If String.IsNullOrWhiteSpace(m_Body) Then m_Body = Nothing
            If String.IsNullOrWhiteSpace(m_Country) Then m_Country = Nothing
            If String.IsNullOrWhiteSpace(m_Engine) Then m_Engine = Nothing
            If String.IsNullOrWhiteSpace(m_Manufacturer) Then m_Manufacturer = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_ResultMessage) Then m_ResultMessage = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleClass) Then m_VehicleClass = Nothing
            If String.IsNullOrWhiteSpace(m_VIN) Then m_VIN = Nothing
        End Sub


        ''' <summary>
        ''' Runs after writing and restores String.Empty to every field set to Nothing in
        ''' OnSerializingMethod. A whitespace-only value does not come back: " " ends as "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Body Is Nothing Then m_Body = String.Empty
            If m_Country Is Nothing Then m_Country = String.Empty
            If m_Engine Is Nothing Then m_Engine = String.Empty
            If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_ResultMessage Is Nothing Then m_ResultMessage = String.Empty
            If m_VehicleClass Is Nothing Then m_VehicleClass = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
        End Sub

        ''' <summary>
        ''' DataContractSerializer runs neither field initializers nor constructors, so string
        ''' members absent from the input stay Nothing. This resets all eight to String.Empty,
        ''' matching a newly constructed vehicle.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The field list must match the one in the two callbacks above. A string field added
            ' to the class but left out here can read as Nothing after deserialization.
            If m_Body Is Nothing Then m_Body = String.Empty
            If m_Country Is Nothing Then m_Country = String.Empty
            If m_Engine Is Nothing Then m_Engine = String.Empty
            If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_ResultMessage Is Nothing Then m_ResultMessage = String.Empty
            If m_VehicleClass Is Nothing Then m_VehicleClass = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
        End Sub
#End Region

    End Class

End Namespace
