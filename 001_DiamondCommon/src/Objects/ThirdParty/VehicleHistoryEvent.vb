' Holds one vehicle history event as a flat set of protected fields, each tied to a column name
' through DataField and to a contract name through DataMember, and exposes every field through a
' public property. Getters return the stored field, except that the three IdValue getters create
' an empty IdValue on first read. Every setter hands its field, its own property name and True to
' the inherited SetFieldValue. Three serialization callbacks bracket data-contract serialization.
' Before writing, blank strings and empty dates are cleared so EmitDefaultValue:=False leaves them
' out; after writing and after reading, those fields are put back to String.Empty or an empty
' date.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Reflection

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Represents an event which occured with this vehicle. The event could be something that occured in the course of business, such as a collision or sale, or something that happened independently of any transaction an insurer must handle official, such as a transfer in title.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "VehicleHistoryEvent")> _
    <DataFieldMissing(New String() {"detailstatuscode_id", "added_date"})> _
    <DataTable("Connection_Company", "VehicleHistoryEvent", "", New String() {"policy_id", "policyimage_num", "unit_num", "vehiclehistoryreport_num", "vehiclehistoryevent_num"})> _
    Public Class VehicleHistoryEvent
        Inherits InsPolicyDetailTableObject

#Region "Declarations"
        ''' <summary>
        ''' The IdValue fields have no initializer, so they stay Nothing until a getter, a setter or
        ''' a deserializer fills them. With EmitDefaultValue:=False a Nothing value is left out of
        ''' the serialized output.
        ''' </summary>
        <DataField("vehicle_num")> _
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
        Protected m_VehicleNum As IdValue

        ''' <summary>
        ''' This column name is one of the five passed to the DataTable attribute on the class, as
        ''' is vehiclehistoryevent_num below. Renaming either column here means matching the change
        ''' in that attribute's list.
        ''' </summary>
        <DataField("vehiclehistoryreport_num")> _
        <DataMember(Name:="VehicleHistoryReportNum", EmitDefaultValue:=False)> _
        Protected m_VehicleHistoryReportNum As IdValue

        ''' <summary>
        ''' The IdValue fields are read and written only through their lazy getters and
        ''' SetFieldValue. None of the three serialization callbacks touches them.
        ''' </summary>
        <DataField("vehiclehistoryevent_num")> _
        <DataMember(Name:="VehicleHistoryEventNum", EmitDefaultValue:=False)> _
        Protected m_VehicleHistoryEventNum As IdValue

        ''' <summary>
        ''' The Integer and Boolean fields need no serialization callback. With
        ''' EmitDefaultValue:=False a value of 0 or False is simply omitted, and an omitted member
        ''' reads back as the type default.
        ''' </summary>
        <DataField("autocheckactivitycode_id")> _
        <DataMember(Name:="AutoCheckActivityCodeId", EmitDefaultValue:=False)> _
        Protected m_AutoCheckActivityCodeId As Integer

        ''' <summary>
        ''' case number provided in the event.
        ''' </summary>
        <DataField("case_num")> _
        <DataMember(Name:="CaseNumber", EmitDefaultValue:=False)> _
        Protected m_CaseNumber As String = String.Empty


        ''' <summary>
        ''' textual description of the event, often used when the event type is 'other' or the type won't sufficiently describe the event.
        ''' </summary>
        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty


        ''' <summary>
        ''' event date; optional but helps with analysis.
        ''' </summary>
        <DataField("event_date")> _
        <DataMember(Name:="EventDate", EmitDefaultValue:=False)> _
        Protected m_EventDate As InsDateTime


        ''' <summary>
        ''' category of event.
        ''' </summary>
        <DataField("category")> _
        <DataMember(Name:="Category", EmitDefaultValue:=False)> _
        Protected m_Category As String = String.Empty


        ''' <summary>
        ''' group for checklist.
        ''' </summary>
        <DataField("check_list_group")> _
        <DataMember(Name:="CheckListGroup", EmitDefaultValue:=False)> _
        Protected m_CheckListGroup As String = String.Empty


        ''' <summary>
        ''' odometer reading; may be provided for some event types.
        ''' </summary>
        <DataField("odometer_reading")> _
        <DataMember(Name:="OdometerReading", EmitDefaultValue:=False)> _
        Protected m_OdometerReading As Integer


        ''' <summary>
        ''' incident report date.
        ''' </summary>
        <DataField("incident_report_date")> _
        <DataMember(Name:="IncidentReportDate", EmitDefaultValue:=False)> _
        Protected m_IncidentReportDate As InsDateTime


        ''' <summary>
        ''' incident report city.
        ''' </summary>
        <DataField("city")> _
        <DataMember(Name:="City", EmitDefaultValue:=False)> _
        Protected m_City As String = String.Empty


        ''' <summary>
        ''' odometer unit of measure. one of KILOMETERS or MILES will come here. check corresponding code.
        ''' </summary>
        <DataField("odometer_unitofmeasuretype_id")> _
        <DataMember(Name:="OdometerUnitOfMeasureTypeId", EmitDefaultValue:=False)> _
        Protected m_OdometerUnitOfMeasureTypeId As Integer

        ''' <summary>
        ''' Like every other string field, State starts as String.Empty and appears in all three
        ''' serialization callbacks. A new string field needs a line in each of them to keep the
        ''' same behaviour.
        ''' </summary>
        <DataField("state")> _
        <DataMember(Name:="State", EmitDefaultValue:=False)> _
        Protected m_State As String = String.Empty

        ''' <summary>
        ''' The three file fields are independent strings; nothing in this class checks or combines
        ''' them.
        ''' </summary>
        <DataField("file_identifier")> _
        <DataMember(Name:="FileIdentifier", EmitDefaultValue:=False)> _
        Protected m_FileIdentifier As String = String.Empty

        <DataField("file_source")> _
        <DataMember(Name:="FileSource", EmitDefaultValue:=False)> _
        Protected m_FileSource As String = String.Empty

        <DataField("file_type")> _
        <DataMember(Name:="FileType", EmitDefaultValue:=False)> _
        Protected m_FileType As String = String.Empty

        <DataField("title")> _
        <DataMember(Name:="Title", EmitDefaultValue:=False)> _
        Protected m_Title As String = String.Empty

        ''' <summary>
        '''  indicates whether the vehicle has a lease on it.
        ''' </summary>
        <DataField("has_lease")> _
        <DataMember(Name:="HasLease", EmitDefaultValue:=False)> _
        Protected m_HasLease As Boolean

        ''' <summary>
        ''' indicates whether the vehicle has a lien on it.
        ''' </summary>
        <DataField("has_lien")> _
        <DataMember(Name:="HasLien", EmitDefaultValue:=False)> _
        Protected m_HasLien As Boolean

        ''' <summary>
        ''' indicates the vehicle's title or registration was issued in a state that is within a US government declared catastrophic area, either due to a hurricane, tsunami, or flooding event
        ''' </summary>
        <DataField("has_title_or_registration_in_storm_area")> _
        <DataMember(Name:="HasTitleOrRegistrationInStoreArea", EmitDefaultValue:=False)> _
        Protected m_HasTitleOrRegistrationInStoreArea As Boolean

        ''' <summary>
        ''' Color. may include blank and NONE
        ''' </summary>
        <DataField("color")> _
        <DataMember(Name:="Color", EmitDefaultValue:=False)> _
        Protected m_Color As String = String.Empty

        ''' <summary>
        ''' source URL, for data obtained from the internet.
        ''' </summary>
        <DataField("url")> _
        <DataMember(Name:="URL", EmitDefaultValue:=False)> _
        Protected m_URL As String = String.Empty

        ''' <summary>
        ''' if the source URL should be treated as a web-link.
        ''' </summary>
        <DataField("is_url_hyperlink")> _
        <DataMember(Name:="URLHyperlink", EmitDefaultValue:=False)> _
        Protected m_URLHyperlink As Boolean


        ''' <summary>
        ''' NHTSA provided recall code.
        ''' </summary>
        <DataField("recall_code")> _
        <DataMember(Name:="RecallCode", EmitDefaultValue:=False)> _
        Protected m_RecallCode As String = String.Empty


        ''' <summary>
        ''' NHTSA provided recall description.
        ''' </summary>
        <DataField("recall_dscr")> _
        <DataMember(Name:="RecallText", EmitDefaultValue:=False)> _
        Protected m_RecallText As String = String.Empty


        ''' <summary>
        ''' NHTSA provided recall text to display for link; supplied.
        ''' </summary>
        <DataField("recall_link_text")> _
        <DataMember(Name:="RecallLinkText", EmitDefaultValue:=False)> _
        Protected m_RecallLinkText As String = String.Empty


        ''' <summary>
        '''  NHTSA provided recall URL to use as link.
        ''' </summary>
        <DataField("recall_url")> _
        <DataMember(Name:="RecallURL", EmitDefaultValue:=False)> _
        Protected m_RecallURL As String = String.Empty


#End Region

#Region "Properties"
        ''' <summary>
        ''' The getter never returns Nothing. On the first read of an unset field it stores a new
        ''' IdValue and returns that same instance, so later changes made through the returned
        ''' object belong to this event. The lazy assignment writes the field directly and does not
        ''' go through SetFieldValue.
        ''' </summary>
        Public Property VehicleNum As IdValue
            Get
                If (m_VehicleNum Is Nothing) Then
                    m_VehicleNum = New IdValue()
                End If

                Return m_VehicleNum
            End Get
            Set(value As IdValue)
                ' The setter only hands the field, the property name and True to the inherited
                ' SetFieldValue; whatever assignment happens takes place there, not in this class.
                SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

        Public Property VehicleHistoryReportNum As IdValue
            Get
                If (m_VehicleHistoryReportNum Is Nothing) Then
                    m_VehicleHistoryReportNum = New IdValue()
                End If

                Return m_VehicleHistoryReportNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_VehicleHistoryReportNum, value, "VehicleHistoryReportNum", True)
            End Set
        End Property

        Public Property VehicleHistoryEventNum As IdValue
            Get
                If (m_VehicleHistoryEventNum Is Nothing) Then
                    m_VehicleHistoryEventNum = New IdValue()
                End If

                Return m_VehicleHistoryEventNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_VehicleHistoryEventNum, value, "VehicleHistoryEventNum", True)
            End Set
        End Property

        ''' <summary>
        ''' A code of 0 is both the unset value and the value that serialization omits. After a
        ''' round trip, a stored 0 and a code that was never set look the same.
        ''' </summary>
        Public Property AutoCheckActivityCodeId As Integer
            Get
                Return m_AutoCheckActivityCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AutoCheckActivityCodeId, value, "AutoCheckActivityCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' String getters return the field unchanged and do no Nothing-to-empty conversion of their
        ''' own. They rely on the field initializers and the callbacks for the empty default.
        ''' </summary>
        Public Property CaseNumber As String
            Get
                Return m_CaseNumber
            End Get
            Set(value As String)
                SetFieldValue(m_CaseNumber, value, "CaseNumber", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the IdValue getters, the two date getters create nothing on read. The date moves
        ''' between its empty and nothing states only inside the serialization callbacks.
        ''' </summary>
        Public Property EventDate As InsDateTime
            Get
                Return m_EventDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EventDate, value, "EventDate", True)
            End Set
        End Property

        Public Property Category As String
            Get
                Return m_Category
            End Get
            Set(value As String)
                SetFieldValue(m_Category, value, "Category", True)
            End Set
        End Property

        Public Property CheckListGroup As String
            Get
                Return m_CheckListGroup
            End Get
            Set(value As String)
                SetFieldValue(m_CheckListGroup, value, "CheckListGroup", True)
            End Set
        End Property

        ''' <summary>
        ''' The reading is a bare integer with no unit of its own. The unit is held separately in
        ''' OdometerUnitOfMeasureTypeId, so comparing two readings requires both values.
        ''' </summary>
        Public Property OdometerReading As Integer
            Get
                Return m_OdometerReading
            End Get
            Set(value As Integer)
                SetFieldValue(m_OdometerReading, value, "OdometerReading", True)
            End Set
        End Property

        Public Property IncidentReportDate As InsDateTime
            Get
                Return m_IncidentReportDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_IncidentReportDate, value, "IncidentReportDate", True)
            End Set
        End Property

        Public Property City As String
            Get
                Return m_City
            End Get
            Set(value As String)
                SetFieldValue(m_City, value, "City", True)
            End Set
        End Property

        Public Property OdometerUnitOfMeasureTypeId As Integer
            Get
                Return m_OdometerUnitOfMeasureTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_OdometerUnitOfMeasureTypeId, value, "OdometerUnitOfMeasureTypeId", True)
            End Set
        End Property

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(value As String)
                SetFieldValue(m_State, value, "State", True)
            End Set
        End Property

        Public Property FileIdentifier As String
            Get
                Return m_FileIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_FileIdentifier, value, "FileIdentifier", True)
            End Set
        End Property

        Public Property FileSource As String
            Get
                Return m_FileSource
            End Get
            Set(value As String)
                SetFieldValue(m_FileSource, value, "FileSource", True)
            End Set
        End Property

        Public Property FileType As String
            Get
                Return m_FileType
            End Get
            Set(value As String)
                SetFieldValue(m_FileType, value, "FileType", True)
            End Set
        End Property

        Public Property Title As String
            Get
                Return m_Title
            End Get
            Set(value As String)
                SetFieldValue(m_Title, value, "Title", True)
            End Set
        End Property

        ''' <summary>
        ''' A False flag is omitted when serialized, so reading it back yields False whether it was
        ''' set to False or never set.
        ''' </summary>
        Public Property HasLease As Boolean
            Get
                Return m_HasLease
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasLease, value, "HasLease", True)
            End Set
        End Property

        Public Property HasLien As Boolean
            Get
                Return m_HasLien
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasLien, value, "HasLien", True)
            End Set
        End Property

        ''' <summary>
        ''' The property and contract name read StoreArea, while the column name reads storm_area.
        ''' Serialized data carries the DataMember Name string, so renaming that string changes what
        ''' existing serialized data maps to.
        ''' </summary>
        Public Property HasTitleOrRegistrationInStoreArea As Boolean
            Get
                Return m_HasTitleOrRegistrationInStoreArea
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasTitleOrRegistrationInStoreArea, value, "HasTitleOrRegistrationInStoreArea", True)
            End Set
        End Property

        Public Property Color As String
            Get
                Return m_Color
            End Get
            Set(value As String)
                SetFieldValue(m_Color, value, "Color", True)
            End Set
        End Property

        Public Property URL As String
            Get
                Return m_URL
            End Get
            Set(value As String)
                SetFieldValue(m_URL, value, "URL", True)
            End Set
        End Property

        ''' <summary>
        ''' This is only a flag; nothing in this class ties it to whether URL holds a value.
        ''' </summary>
        Public Property URLHyperlink As Boolean
            Get
                Return m_URLHyperlink
            End Get
            Set(value As Boolean)
                SetFieldValue(m_URLHyperlink, value, "URLHyperlink", True)
            End Set
        End Property

        Public Property RecallCode As String
            Get
                Return m_RecallCode
            End Get
            Set(value As String)
                SetFieldValue(m_RecallCode, value, "RecallCode", True)
            End Set
        End Property

        Public Property RecallText As String
            Get
                Return m_RecallText
            End Get
            Set(value As String)
                SetFieldValue(m_RecallText, value, "RecallText", True)
            End Set
        End Property

        Public Property RecallLinkText As String
            Get
                Return m_RecallLinkText
            End Get
            Set(value As String)
                SetFieldValue(m_RecallLinkText, value, "RecallLinkText", True)
            End Set
        End Property

        Public Property RecallURL As String
            Get
                Return m_RecallURL
            End Get
            Set(value As String)
                SetFieldValue(m_RecallURL, value, "RecallURL", True)
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Runs just before this object is written. Strings that are empty or whitespace-only
        ''' become Nothing, and empty dates are switched to their nothing state, so
        ''' EmitDefaultValue:=False drops them from the output. For example, a City of String.Empty
        ''' is written as no City member at all. Fields with real content are left untouched. The
        ''' three callbacks cover the same eighteen fields: all sixteen strings plus the two dates.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The check uses IsNullOrWhiteSpace, so a CaseNumber of three spaces is also dropped
            ' here. OnSerialized then restores it as String.Empty, not as the original spaces, so
            ' serializing an object changes such a value in memory.
            If String.IsNullOrWhiteSpace(m_CaseNumber) Then m_CaseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' The dates are changed through their own IsEmpty and SetToNothing members rather than
            ' by assigning to the field. OnSerialized and OnDeserialized reverse this with
            ' IsNothing and SetToEmpty.
            If m_EventDate.IsEmpty Then m_EventDate.SetToNothing()
            If String.IsNullOrWhiteSpace(m_Category) Then m_Category = Nothing
            If String.IsNullOrWhiteSpace(m_CheckListGroup) Then m_CheckListGroup = Nothing
            If m_IncidentReportDate.IsEmpty Then m_IncidentReportDate.SetToNothing()
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
            If String.IsNullOrWhiteSpace(m_FileIdentifier) Then m_FileIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_FileSource) Then m_FileSource = Nothing
            If String.IsNullOrWhiteSpace(m_FileType) Then m_FileType = Nothing
            If String.IsNullOrWhiteSpace(m_Title) Then m_Title = Nothing
            If String.IsNullOrWhiteSpace(m_Color) Then m_Color = Nothing
            If String.IsNullOrWhiteSpace(m_URL) Then m_URL = Nothing
            If String.IsNullOrWhiteSpace(m_RecallCode) Then m_RecallCode = Nothing
            If String.IsNullOrWhiteSpace(m_RecallText) Then m_RecallText = Nothing
            If String.IsNullOrWhiteSpace(m_RecallLinkText) Then m_RecallLinkText = Nothing
            If String.IsNullOrWhiteSpace(m_RecallURL) Then m_RecallURL = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing finishes and undoes OnSerializing on the live object. Without it, an
        ''' event that had been serialized would keep Nothing in every blank string field and a
        ''' nothing-state date. It tests for Nothing rather than blank, so fields that OnSerializing
        ''' left alone keep their values.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_CaseNumber Is Nothing) Then m_CaseNumber = String.Empty
            If (m_Description Is Nothing) Then m_Description = String.Empty
            ' IsNothing matches the state that SetToNothing produced before writing. A date
            ' holding a real value, or one that was already empty, is left as it is.
            If m_EventDate.IsNothing Then m_EventDate.SetToEmpty()
            If (m_Category Is Nothing) Then m_Category = String.Empty
            If (m_CheckListGroup Is Nothing) Then m_CheckListGroup = String.Empty
            If m_IncidentReportDate.IsNothing Then m_IncidentReportDate.SetToEmpty()
            If (m_City Is Nothing) Then m_City = String.Empty
            If (m_State Is Nothing) Then m_State = String.Empty
            If (m_FileIdentifier Is Nothing) Then m_FileIdentifier = String.Empty
            If (m_FileSource Is Nothing) Then m_FileSource = String.Empty
            If (m_FileType Is Nothing) Then m_FileType = String.Empty
            If (m_Title Is Nothing) Then m_Title = String.Empty
            If (m_Color Is Nothing) Then m_Color = String.Empty
            If (m_URL Is Nothing) Then m_URL = String.Empty
            If (m_RecallCode Is Nothing) Then m_RecallCode = String.Empty
            If (m_RecallText Is Nothing) Then m_RecallText = String.Empty
            If (m_RecallLinkText Is Nothing) Then m_RecallLinkText = String.Empty
            If (m_RecallURL Is Nothing) Then m_RecallURL = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after a read has filled the fields. Deserialization does not run constructors or
        ''' field initializers, so any string member absent from the input arrives as Nothing; that
        ''' includes every member OnSerializing cleared. Such strings are reset here to
        ''' String.Empty, using the same list as OnSerialized so both paths agree. The IdValue,
        ''' Integer and Boolean fields are not touched, so a missing IdValue stays Nothing until its
        ''' getter runs.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_CaseNumber Is Nothing) Then m_CaseNumber = String.Empty
            If (m_Description Is Nothing) Then m_Description = String.Empty
            ' A date that arrived in its nothing state is set to empty, so code reading EventDate
            ' after deserialization sees the same empty state as before serialization.
            If m_EventDate.IsNothing Then m_EventDate.SetToEmpty()
            If (m_Category Is Nothing) Then m_Category = String.Empty
            If (m_CheckListGroup Is Nothing) Then m_CheckListGroup = String.Empty
            If m_IncidentReportDate.IsNothing Then m_IncidentReportDate.SetToEmpty()
            If (m_City Is Nothing) Then m_City = String.Empty
            If (m_State Is Nothing) Then m_State = String.Empty
            If (m_FileIdentifier Is Nothing) Then m_FileIdentifier = String.Empty
            If (m_FileSource Is Nothing) Then m_FileSource = String.Empty
            If (m_FileType Is Nothing) Then m_FileType = String.Empty
            If (m_Title Is Nothing) Then m_Title = String.Empty
            If (m_Color Is Nothing) Then m_Color = String.Empty
            If (m_URL Is Nothing) Then m_URL = String.Empty
            If (m_RecallCode Is Nothing) Then m_RecallCode = String.Empty
            If (m_RecallText Is Nothing) Then m_RecallText = String.Empty
            If (m_RecallLinkText Is Nothing) Then m_RecallLinkText = String.Empty
            ' RecallURL closes this list, as it does in the other two callbacks. A string field
            ' left out of this list would surface as Nothing after every read that omits it.
            If (m_RecallURL Is Nothing) Then m_RecallURL = String.Empty
        End Sub

#End Region

    End Class
End Namespace
