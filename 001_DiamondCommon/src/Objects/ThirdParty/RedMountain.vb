' Defines three serializable data objects for rows of the RedMountainHistoryRecord,
' RedMountainOwnershipActivity and RedMountainRiskResult tables. Each carries the same
' redmountaintransmission_id and vehicle_num columns plus its own data. Every property setter
' routes through the inherited SetFieldValue, and each RedMountainTransmissionId getter creates an
' IdValue when the field is Nothing. Each class keeps its string fields as String.Empty in memory
' but sends blank ones as absent: OnSerializing turns blank strings and an empty date into Nothing
' so EmitDefaultValue:=False drops them, and OnSerialized and OnDeserialized put String.Empty and
' the empty date state back.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty


    ''' <summary>
    ''' RedMountainHistoryRecord
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "RedMountainHistoryRecord")>
    <DataTable("Connection_Company", "RedMountainHistoryRecord", "", {"redmountaintransmission_id", "vehicle_num", "redmountainhistoryrecord_num"})>
    Public Class RedMountainHistoryRecord
        Inherits InsPolicyObject

#Region "Private Members"

        ''' <summary>
        ''' Starts as Nothing because the constructor leaves it alone. The RedMountainTransmissionId
        ''' getter fills it, so an instance whose id was never read serializes without this member.
        ''' </summary>
        <DataField("redmountaintransmission_id")>
        <DataMember(EmitDefaultValue:=False, Name:="RedMountainTransmissionId")>
        Protected m_RedMountainTransmissionId As IdValue

        ''' <summary>
        ''' This column is named in the DataTable column list together with
        ''' redmountaintransmission_id and redmountainhistoryrecord_num; the other two classes list
        ''' vehicle_num too.
        ''' </summary>
        <DataField("vehicle_num")>
        <DataMember(EmitDefaultValue:=False, Name:="VehicleNum")>
        Protected m_VehicleNum As Integer


        <DataField("redmountainhistoryrecord_num")>
        <DataMember(EmitDefaultValue:=False, Name:="RedMountainHistoryRecordNum")>
        Protected m_RedMountainHistoryRecordNum As Integer


        ''' <summary>
        ''' Integer and Boolean fields like this one keep 0 or False until set. With
        ''' EmitDefaultValue:=False, a real 0 or False is not written, and reading it back yields
        ''' the same default, so the value still survives a round trip.
        ''' </summary>
        <DataField("accident_sequence_number")>
        <DataMember(EmitDefaultValue:=False, Name:="AccidentSequenceNumber")>
        Protected m_AccidentSequenceNumber As Integer


        <DataField("activity_code")>
        <DataMember(EmitDefaultValue:=False, Name:="ActivityCode")>
        Protected m_ActivityCode As Integer


        ''' <summary>
        ''' String fields start as String.Empty from the constructor, and the serialization
        ''' callbacks below keep them from staying Nothing. Only a setter given Nothing can leave
        ''' one as Nothing.
        ''' </summary>
        <DataField("case_number")>
        <DataMember(EmitDefaultValue:=False, Name:="CaseNumber")>
        Protected m_CaseNumber As String


        <DataField("category")>
        <DataMember(EmitDefaultValue:=False, Name:="Category")>
        Protected m_Category As String


        <DataField("checklist_group")>
        <DataMember(EmitDefaultValue:=False, Name:="ChecklistGroup")>
        Protected m_ChecklistGroup As Integer


        <DataField("city")>
        <DataMember(EmitDefaultValue:=False, Name:="City")>
        Protected m_City As String


        ''' <summary>
        ''' This is the only non-string field the serialization callbacks touch. An empty date is
        ''' switched to its Nothing state before writing and back to its empty state afterwards.
        ''' </summary>
        <DataField("history_date")>
        <DataMember(EmitDefaultValue:=False, Name:="HistoryDate")>
        Protected m_HistoryDate As InsDateTime


        ''' <summary>
        ''' Stored in the is_lease column but exposed under the data member and property name Lease;
        ''' a False value is omitted from serialized output.
        ''' </summary>
        <DataField("is_lease")>
        <DataMember(EmitDefaultValue:=False, Name:="Lease")>
        Protected m_Lease As Boolean


        <DataField("is_lien")>
        <DataMember(EmitDefaultValue:=False, Name:="Lien")>
        Protected m_Lien As Boolean


        <DataField("odometer")>
        <DataMember(EmitDefaultValue:=False, Name:="Odometer")>
        Protected m_Odometer As Integer


        <DataField("org_name")>
        <DataMember(EmitDefaultValue:=False, Name:="OrgName")>
        Protected m_OrgName As String


        <DataField("phone")>
        <DataMember(EmitDefaultValue:=False, Name:="Phone")>
        Protected m_Phone As String


        <DataField("state")>
        <DataMember(EmitDefaultValue:=False, Name:="State")>
        Protected m_State As String


        <DataField("title")>
        <DataMember(EmitDefaultValue:=False, Name:="Title")>
        Protected m_Title As String


        <DataField("history_type")>
        <DataMember(EmitDefaultValue:=False, Name:="HistoryType")>
        Protected m_HistoryType As String


        ''' <summary>
        ''' This is the last of the nine string fields that the constructor and each of the three
        ''' callbacks handle. A new string field needs the same four additions to behave alike.
        ''' </summary>
        <DataField("uom")>
        <DataMember(EmitDefaultValue:=False, Name:="UOM")>
        Protected m_UOM As String


#End Region

#Region "Contructors"

        ''' <summary>
        ''' Gives every string field String.Empty so its getter returns a usable string on a new
        ''' instance; numeric, Boolean, date and IdValue fields keep their type defaults.
        ''' Deserialization does not run this constructor, which is why OnDeserializedMethod repeats
        ''' the string defaults.
        ''' </summary>
        Sub New()
            Me.m_CaseNumber = String.Empty
            Me.m_Category = String.Empty
            Me.m_City = String.Empty
            Me.m_OrgName = String.Empty
            Me.m_Phone = String.Empty
            Me.m_State = String.Empty
            Me.m_Title = String.Empty
            Me.m_HistoryType = String.Empty
            Me.m_UOM = String.Empty
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Reading this property never returns Nothing. A missing IdValue is created on the spot
        ''' and kept in the field, without going through SetFieldValue.
        ''' </summary>
        Public Property RedMountainTransmissionId As IdValue
            Get
                If m_RedMountainTransmissionId Is Nothing Then
                    m_RedMountainTransmissionId = New IdValue
                End If
                Return Me.m_RedMountainTransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' Assigning Nothing is accepted here, but the next read replaces it with a new
                ' IdValue, so callers never observe the Nothing.
                Me.SetFieldValue(Of IdValue)(Me.m_RedMountainTransmissionId, value, "RedMountainTransmissionId")
            End Set
        End Property

        ''' <summary>
        ''' The same VehicleNum and RedMountainTransmissionId pair of columns appears in all three
        ''' classes of this file.
        ''' </summary>
        Public Property VehicleNum As Integer
            Get
                Return Me.m_VehicleNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_VehicleNum, value, "VehicleNum")
            End Set
        End Property


        ''' <summary>
        ''' This is the third column of this class's DataTable column list.
        ''' RedMountainOwnershipActivity has its own counterpart, and RedMountainRiskResult has
        ''' none.
        ''' </summary>
        Public Property RedMountainHistoryRecordNum As Integer
            Get
                Return Me.m_RedMountainHistoryRecordNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_RedMountainHistoryRecordNum, value, "RedMountainHistoryRecordNum")
            End Set
        End Property


        Public Property AccidentSequenceNumber As Integer
            Get
                Return Me.m_AccidentSequenceNumber
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AccidentSequenceNumber, value, "AccidentSequenceNumber")
            End Set
        End Property


        Public Property ActivityCode As Integer
            Get
                Return Me.m_ActivityCode
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ActivityCode, value, "ActivityCode")
            End Set
        End Property


        ''' <summary>
        ''' A setter given Nothing stores Nothing, so CaseNumber can read as Nothing until a
        ''' serialization pass turns it into String.Empty.
        ''' </summary>
        Public Property CaseNumber As String
            Get
                Return Me.m_CaseNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_CaseNumber, value, "CaseNumber")
            End Set
        End Property


        Public Property Category As String
            Get
                Return Me.m_Category
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Category, value, "Category")
            End Set
        End Property


        Public Property ChecklistGroup As Integer
            Get
                Return Me.m_ChecklistGroup
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ChecklistGroup, value, "ChecklistGroup")
            End Set
        End Property


        Public Property City As String
            Get
                Return Me.m_City
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_City, value, "City")
            End Set
        End Property


        ''' <summary>
        ''' Returns the stored InsDateTime as is; its empty or Nothing state is switched only during
        ''' serialization.
        ''' </summary>
        Public Property HistoryDate As InsDateTime
            Get
                Return Me.m_HistoryDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_HistoryDate, value, "HistoryDate")
            End Set
        End Property


        Public Property Lease As Boolean
            Get
                Return Me.m_Lease
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Lease, value, "Lease")
            End Set
        End Property


        Public Property Lien As Boolean
            Get
                Return Me.m_Lien
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Lien, value, "Lien")
            End Set
        End Property


        ''' <summary>
        ''' Odometer is a plain Integer, kept separate from the UOM string. Nothing here converts or
        ''' checks it, and 0 is omitted when serialized.
        ''' </summary>
        Public Property Odometer As Integer
            Get
                Return Me.m_Odometer
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_Odometer, value, "Odometer")
            End Set
        End Property


        Public Property OrgName As String
            Get
                Return Me.m_OrgName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_OrgName, value, "OrgName")
            End Set
        End Property


        Public Property Phone As String
            Get
                Return Me.m_Phone
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Phone, value, "Phone")
            End Set
        End Property


        Public Property State As String
            Get
                Return Me.m_State
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_State, value, "State")
            End Set
        End Property


        Public Property Title As String
            Get
                Return Me.m_Title
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Title, value, "Title")
            End Set
        End Property


        Public Property HistoryType As String
            Get
                Return Me.m_HistoryType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_HistoryType, value, "HistoryType")
            End Set
        End Property


        Public Property UOM As String
            Get
                Return Me.m_UOM
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_UOM, value, "UOM")
            End Set
        End Property


        ''' <summary>
        ''' Runs just before the object is written, setting blank strings to Nothing so
        ''' EmitDefaultValue:=False leaves them out. For example, a City of three spaces is set to
        ''' Nothing and is not written at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace catches Nothing, String.Empty and whitespace-only text alike, so
            ' each of these is sent as an absent member.
            If String.IsNullOrWhiteSpace(Me.m_CaseNumber) Then
                Me.m_CaseNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Category) Then
                Me.m_Category = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_City) Then
                Me.m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_OrgName) Then
                Me.m_OrgName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Phone) Then
                Me.m_Phone = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_State) Then
                Me.m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Title) Then
                Me.m_Title = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_HistoryType) Then
                Me.m_HistoryType = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_UOM) Then
                Me.m_UOM = Nothing
            End If
            ' The date gets the same treatment through its own IsEmpty and SetToNothing, since it
            ' is an InsDateTime and not a string.
            If Me.m_HistoryDate.IsEmpty() Then
                Me.m_HistoryDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Tweek Empty values to be serialized/deserialized
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after the object is written and undoes OnSerializingMethod, so the live object
            ' goes back to String.Empty. Whitespace-only values are not restored: a City of three
            ' spaces stays String.Empty from then on.
            If m_CaseNumber Is Nothing Then
                m_CaseNumber = String.Empty
            End If
            If m_Category Is Nothing Then
                m_Category = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_OrgName Is Nothing Then
                m_OrgName = String.Empty
            End If
            If m_Phone Is Nothing Then
                m_Phone = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Title Is Nothing Then
                m_Title = String.Empty
            End If
            If m_HistoryType Is Nothing Then
                m_HistoryType = String.Empty
            End If
            If m_UOM Is Nothing Then
                m_UOM = String.Empty
            End If
            ' Mirrors the date step of OnSerializingMethod, moving a Nothing date back to its
            ' empty state.
            If Me.m_HistoryDate.IsNothing() Then
                Me.m_HistoryDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Tweek Empty values to be serialized/deserialized
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members absent from the stream stay Nothing because the constructor is not run on
            ' deserialization, so this puts String.Empty back in each string field. For example, a
            ' record sent with a blank City arrives with City as String.Empty.
            ' RedMountainTransmissionId needs no step here because its getter creates it.
            If m_CaseNumber Is Nothing Then
                m_CaseNumber = String.Empty
            End If
            If m_Category Is Nothing Then
                m_Category = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_OrgName Is Nothing Then
                m_OrgName = String.Empty
            End If
            If m_Phone Is Nothing Then
                m_Phone = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Title Is Nothing Then
                m_Title = String.Empty
            End If
            If m_HistoryType Is Nothing Then
                m_HistoryType = String.Empty
            End If
            If m_UOM Is Nothing Then
                m_UOM = String.Empty
            End If
            ' A date missing from the stream is put into its empty state here, the same state
            ' OnSerializedMethod restores on the sending side.
            If Me.m_HistoryDate.IsNothing() Then
                Me.m_HistoryDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' RedMountainOwnershipActivity
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "RedMountainOwnershipActivity")>
    <DataTable("Connection_Company", "RedMountainOwnershipActivity", "", {"redmountaintransmission_id", "vehicle_num", "redmountainownershipactivity_num"})>
    Public Class RedMountainOwnershipActivity
        Inherits InsPolicyObject

#Region "Private Members"

        ''' <summary>
        ''' RedMountainOwnershipActivity follows the same pattern as RedMountainHistoryRecord with
        ''' fewer fields. This IdValue starts as Nothing and is filled by its getter.
        ''' </summary>
        <DataField("redmountaintransmission_id")>
        <DataMember(EmitDefaultValue:=False, Name:="RedMountainTransmissionId")>
        Protected m_RedMountainTransmissionId As IdValue

        <DataField("vehicle_num")>
        <DataMember(EmitDefaultValue:=False, Name:="VehicleNum")>
        Protected m_VehicleNum As Integer


        ''' <summary>
        ''' This is the third column in this class's DataTable column list, after
        ''' redmountaintransmission_id and vehicle_num.
        ''' </summary>
        <DataField("redmountainownershipactivity_num")>
        <DataMember(EmitDefaultValue:=False, Name:="RedMountainOwnershipActivityNum")>
        Protected m_RedMountainOwnershipActivityNum As Integer


        ''' <summary>
        ''' The is_accident_event column is exposed as AccidentEvent; False is the default and is
        ''' omitted when serialized.
        ''' </summary>
        <DataField("is_accident_event")>
        <DataMember(EmitDefaultValue:=False, Name:="AccidentEvent")>
        Protected m_AccidentEvent As Boolean


        ''' <summary>
        ''' Duration is held as text, not a number, so it takes part in the callbacks'
        ''' blank-to-Nothing handling.
        ''' </summary>
        <DataField("duration")>
        <DataMember(EmitDefaultValue:=False, Name:="Duration")>
        Protected m_Duration As String


        <DataField("sequence_number")>
        <DataMember(EmitDefaultValue:=False, Name:="SequenceNumber")>
        Protected m_SequenceNumber As Integer


        ''' <summary>
        ''' This is the InsDateTime field that this class's callbacks handle; the constructor leaves
        ''' it at its default.
        ''' </summary>
        <DataField("start_date")>
        <DataMember(EmitDefaultValue:=False, Name:="StartDate")>
        Protected m_StartDate As InsDateTime


        <DataField("state")>
        <DataMember(EmitDefaultValue:=False, Name:="State")>
        Protected m_State As String


        ''' <summary>
        ''' YearPurchased is a plain Integer; 0 is its default and is not written when serialized.
        ''' </summary>
        <DataField("year_purchased")>
        <DataMember(EmitDefaultValue:=False, Name:="YearPurchased")>
        Protected m_YearPurchased As Integer


#End Region

#Region "Contructors"

        ''' <summary>
        ''' Only Duration and State are strings, so only they get String.Empty; OnDeserializedMethod
        ''' repeats these two defaults.
        ''' </summary>
        Sub New()
            Me.m_Duration = String.Empty
            Me.m_State = String.Empty
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Uses the same create-on-read getter as RedMountainHistoryRecord, so
        ''' RedMountainTransmissionId never reads as Nothing.
        ''' </summary>
        Public Property RedMountainTransmissionId As IdValue
            Get
                If m_RedMountainTransmissionId Is Nothing Then
                    m_RedMountainTransmissionId = New IdValue
                End If
                Return Me.m_RedMountainTransmissionId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_RedMountainTransmissionId, value, "RedMountainTransmissionId")
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return Me.m_VehicleNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_VehicleNum, value, "VehicleNum")
            End Set
        End Property


        Public Property RedMountainOwnershipActivityNum As Integer
            Get
                Return Me.m_RedMountainOwnershipActivityNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_RedMountainOwnershipActivityNum, value, "RedMountainOwnershipActivityNum")
            End Set
        End Property


        ''' <summary>
        ''' AccidentEvent is not touched by the callbacks; a False value simply goes unwritten and
        ''' reads back as False.
        ''' </summary>
        Public Property AccidentEvent As Boolean
            Get
                Return Me.m_AccidentEvent
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AccidentEvent, value, "AccidentEvent")
            End Set
        End Property


        ''' <summary>
        ''' Stores any text given, including Nothing or whitespace; no format check is made on the
        ''' duration value.
        ''' </summary>
        Public Property Duration As String
            Get
                Return Me.m_Duration
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Duration, value, "Duration")
            End Set
        End Property


        Public Property SequenceNumber As Integer
            Get
                Return Me.m_SequenceNumber
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_SequenceNumber, value, "SequenceNumber")
            End Set
        End Property


        Public Property StartDate As InsDateTime
            Get
                Return Me.m_StartDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_StartDate, value, "StartDate")
            End Set
        End Property


        Public Property State As String
            Get
                Return Me.m_State
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_State, value, "State")
            End Set
        End Property


        Public Property YearPurchased As Integer
            Get
                Return Me.m_YearPurchased
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_YearPurchased, value, "YearPurchased")
            End Set
        End Property


        ''' <summary>
        ''' Before writing, blank Duration and State values become Nothing and an empty StartDate is
        ''' switched to its Nothing state, so none of them are emitted.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Duration) Then
                Me.m_Duration = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_State) Then
                Me.m_State = Nothing
            End If
            If Me.m_StartDate.IsEmpty() Then
                Me.m_StartDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Tweek Empty values to be serialized/deserialized
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, puts String.Empty and the empty date back so the object in memory
            ' reads as before, except that whitespace-only text is now String.Empty.
            If m_Duration Is Nothing Then
                m_Duration = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If Me.m_StartDate.IsNothing() Then
                Me.m_StartDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Tweek Empty values to be serialized/deserialized
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' On the receiving side, absent Duration and State values would stay Nothing without
            ' this step, since the constructor does not run.
            If m_Duration Is Nothing Then
                m_Duration = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            ' A StartDate missing from the stream is put into its empty state.
            If Me.m_StartDate.IsNothing() Then
                Me.m_StartDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' RedMountainRiskResult
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "RedMountainRiskResult")>
    <DataTable("Connection_Company", "RedMountainRiskResult", "", {"redmountaintransmission_id", "vehicle_num"})>
    Public Class RedMountainRiskResult
        Inherits InsPolicyObject

#Region "Private Members"

        ''' <summary>
        ''' RedMountainRiskResult lists only redmountaintransmission_id and vehicle_num in its
        ''' DataTable column list. Unlike the other two classes, it has no per-record number column.
        ''' </summary>
        <DataField("redmountaintransmission_id")>
        <DataMember(EmitDefaultValue:=False, Name:="RedMountainTransmissionId")>
        Protected m_RedMountainTransmissionId As IdValue

        <DataField("vehicle_num")>
        <DataMember(EmitDefaultValue:=False, Name:="VehicleNum")>
        Protected m_VehicleNum As Integer


        ''' <summary>
        ''' EffectiveEndDate is the InsDateTime that this class's callbacks switch between empty and
        ''' Nothing.
        ''' </summary>
        <DataField("effective_end_date")>
        <DataMember(EmitDefaultValue:=False, Name:="EffectiveEndDate")>
        Protected m_EffectiveEndDate As InsDateTime


        <DataField("reference_number")>
        <DataMember(EmitDefaultValue:=False, Name:="ReferenceNumber")>
        Protected m_ReferenceNumber As String


        ''' <summary>
        ''' Results is free text stored as given. An empty or whitespace-only value is sent as
        ''' absent and comes back as String.Empty.
        ''' </summary>
        <DataField("results")>
        <DataMember(EmitDefaultValue:=False, Name:="Results")>
        Protected m_Results As String


        <DataField("vin")>
        <DataMember(EmitDefaultValue:=False, Name:="VIN")>
        Protected m_VIN As String


#End Region

#Region "Contructors"

        ''' <summary>
        ''' Sets the three string fields to String.Empty; EffectiveEndDate and
        ''' RedMountainTransmissionId keep their defaults.
        ''' </summary>
        Sub New()
            Me.m_ReferenceNumber = String.Empty
            Me.m_Results = String.Empty
            Me.m_VIN = String.Empty
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Create-on-read getter: a missing IdValue is made and stored without going through
        ''' SetFieldValue.
        ''' </summary>
        Public Property RedMountainTransmissionId As IdValue
            Get
                If m_RedMountainTransmissionId Is Nothing Then
                    m_RedMountainTransmissionId = New IdValue
                End If
                Return Me.m_RedMountainTransmissionId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_RedMountainTransmissionId, value, "RedMountainTransmissionId")
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return Me.m_VehicleNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_VehicleNum, value, "VehicleNum")
            End Set
        End Property


        Public Property EffectiveEndDate As InsDateTime
            Get
                Return Me.m_EffectiveEndDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffectiveEndDate, value, "EffectiveEndDate")
            End Set
        End Property


        ''' <summary>
        ''' ReferenceNumber returns String.Empty on a new or deserialized instance, and returns
        ''' Nothing only if a setter stored Nothing.
        ''' </summary>
        Public Property ReferenceNumber As String
            Get
                Return Me.m_ReferenceNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_ReferenceNumber, value, "ReferenceNumber")
            End Set
        End Property


        Public Property Results As String
            Get
                Return Me.m_Results
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Results, value, "Results")
            End Set
        End Property


        ''' <summary>
        ''' VIN is stored and returned as given; nothing in this class checks its length or
        ''' characters.
        ''' </summary>
        Public Property VIN As String
            Get
                Return Me.m_VIN
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_VIN, value, "VIN")
            End Set
        End Property


        ''' <summary>
        ''' Before writing, blank ReferenceNumber, Results and VIN values become Nothing and an
        ''' empty EffectiveEndDate is set to its Nothing state, so EmitDefaultValue:=False leaves
        ''' them out.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_ReferenceNumber) Then
                Me.m_ReferenceNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Results) Then
                Me.m_Results = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_VIN) Then
                Me.m_VIN = Nothing
            End If
            If Me.m_EffectiveEndDate.IsEmpty() Then
                Me.m_EffectiveEndDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Tweek Empty values to be serialized/deserialized
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, restores String.Empty and the empty date so the in-memory object is
            ' usable again. A VIN of spaces ends up as String.Empty.
            If m_ReferenceNumber Is Nothing Then
                m_ReferenceNumber = String.Empty
            End If
            If m_Results Is Nothing Then
                m_Results = String.Empty
            End If
            If m_VIN Is Nothing Then
                m_VIN = String.Empty
            End If
            If Me.m_EffectiveEndDate.IsNothing() Then
                Me.m_EffectiveEndDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Tweek Empty values to be serialized/deserialized
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization skips the constructor, so missing string members are set to
            ' String.Empty here to match a newly built object.
            If m_ReferenceNumber Is Nothing Then
                m_ReferenceNumber = String.Empty
            End If
            If m_Results Is Nothing Then
                m_Results = String.Empty
            End If
            If m_VIN Is Nothing Then
                m_VIN = String.Empty
            End If
            ' An EffectiveEndDate absent from the stream is moved to its empty state.
            If Me.m_EffectiveEndDate.IsNothing() Then
                Me.m_EffectiveEndDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class


End Namespace
