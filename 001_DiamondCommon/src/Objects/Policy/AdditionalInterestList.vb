' Defines two data objects. AdditionalInterestList is an Entity row keyed by
' additionalinterestlist_id, whose Entity attribute names its name, address, phone and email link
' tables, and it holds agency, group type, a single-entry flag and a status.
' AdditionalInterestListHistory is a table row keyed by its own id that records a user, a history
' type, an agency, login and display text, and a Changes byte array. As in AdditionalInterest,
' setters pass the value and member name to SetFieldValue or SetFieldValue2. The history class
' nulls blank strings around DataContract serialization and restores them as empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' This class is used for importing and exporting business data related to a
    ''' additional interest list.
    ''' </summary>
    <Serializable(), IgnoreDuringClearKeys()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "AdditionalInterestList", "additionalinterestlist_id", New String() {"additionalinterestlist_id"})>
    <Entity("AdditionalInterestListNameLink", "AdditionalInterestListAddressLink", "AdditionalInterestListPhoneLink", "AdditionalInterestListEmailLink", True, False, True, True, False)>
    Public Class AdditionalInterestList
        Inherits Entity

        ''' <summary>
        ''' This is both the table's key column and its only key. The getter creates it lazily, so
        ''' the property never returns Nothing.
        ''' </summary>
        <DataField("additionalinterestlist_id"), DataMember(name:="AdditionalInterestListId", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestListId As IdValue
        <DataField("agency_id"), DataMember(name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer
        <DataField("additionalinterestgrouptype_id"), DataMember(name:="AdditionalInterestGroupTypeId", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestGroupTypeId As Integer
        <DataField("single_entry"), DataMember(name:="SingleEntry", EmitDefaultValue:=False)> _
        Protected m_SingleEntry As Boolean
        ''' <summary>
        ''' Stored as the StatusCode enum, so any value written must be one the database column
        ''' accepts as that enum's underlying number.
        ''' </summary>
        <DataField("statuscode"), DataMember(name:="StatusCode", EmitDefaultValue:=False)> _
        Protected m_StatusCode As Enums.StatusCode

#Region "Properties"

        Public Property AdditionalInterestListId As IdValue
            Get
                If m_AdditionalInterestListId Is Nothing Then
                    m_AdditionalInterestListId = New IdValue()
                End If
                Return m_AdditionalInterestListId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_AdditionalInterestListId, value, "AdditionalInterestListId", True)
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property AdditionalInterestGroupTypeId() As Integer
            Get
                Return m_AdditionalInterestGroupTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AdditionalInterestGroupTypeId, Value, "AdditionalInterestGroupTypeId", True)
            End Set
        End Property

        Public Property SingleEntry() As Boolean
            Get
                Return m_SingleEntry
            End Get
            Set(ByVal Value As Boolean)
                ' Only SingleEntry guards against unchanged values in this class. AgencyId,
                ' AdditionalInterestGroupTypeId and StatusCode call SetFieldValue on every
                ' assignment.
                If Value <> m_SingleEntry Then
                    SetFieldValue(m_SingleEntry, Value, "SingleEntry", True)
                End If
            End Set
        End Property

        Public Property StatusCode() As Enums.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(ByVal Value As Enums.StatusCode)
                SetFieldValue(m_StatusCode, Value, "StatusCode", True)
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' This class is used for importing and exporting business data related to a
    ''' additional interest list history.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "AdditionalInterestListHistory", "additionalinterestlisthistory_id", New String() {"additionalinterestlisthistory_id"})>
    Public Class AdditionalInterestListHistory
        Inherits InsTableObject

        ''' <summary>
        ''' Unlike AdditionalInterestList, this class derives from InsTableObject and has its own
        ''' key, so one list can have many history rows linked through m_AdditionalInterestListId.
        ''' </summary>
        <DataField("additionalinterestlisthistory_id"), DataMember(name:="AdditionalInterestListHistoryId", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestListHistoryId As IdValue
        <DataField("additionalinterestlist_id"), DataMember(name:="AdditionalInterestListId", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestListId As IdValue
        <DataField("users_id"), DataMember(name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer
        <DataField("additionalinterestlisthistorytype_id"), DataMember(name:="AdditionalInterestListHistoryTypeId", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestListHistoryTypeId As Integer
        <DataField("agency_id"), DataMember(name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer
        ''' <summary>
        ''' Only this string field has an initializer. m_CurrentDisplayAddress and
        ''' m_CurrentDisplayName start as Nothing on a new object until assigned or until a
        ''' serialization hook converts them to "".
        ''' </summary>
        <DataField("login_name", True), DataMember(name:="LoginName", EmitDefaultValue:=False)> _
        Protected m_LoginName As String = String.Empty
        <DataField("current_display_address", True), DataMember(name:="CurrentDisplayAddress", EmitDefaultValue:=False)> _
        Protected m_CurrentDisplayAddress As String
        <DataField("current_display_name", True), DataMember(name:="CurrentDisplayName", EmitDefaultValue:=False)> _
        Protected m_CurrentDisplayName As String

        ''' <summary>
        ''' Persisted to the changes_json column as raw bytes. None of the serialization hooks touch
        ''' it, so a Nothing array stays Nothing and is omitted.
        ''' </summary>
        <DataMember(name:="Changes", EmitDefaultValue:=False)>
        <DataField("changes_json")>
        Protected m_Changes As Byte()

#Region "Properties"

        ''' <summary>
        ''' Every property here except Changes is declared Overloads. The getter creates the id
        ''' lazily like the list's own key.
        ''' </summary>
        Public Overloads Property AdditionalInterestListHistoryId() As IdValue
            Get
                If m_AdditionalInterestListHistoryId Is Nothing Then
                    m_AdditionalInterestListHistoryId = New IdValue()
                End If
                Return m_AdditionalInterestListHistoryId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_AdditionalInterestListHistoryId, value, "AdditionalInterestListHistoryId", True)
            End Set
        End Property

        Public Overloads Property AdditionalInterestListId() As IdValue
            Get
                If m_AdditionalInterestListId Is Nothing Then
                    m_AdditionalInterestListId = New IdValue()
                End If
                Return m_AdditionalInterestListId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_AdditionalInterestListId, value, "AdditionalInterestListId", True)
            End Set
        End Property

        Public Overloads Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        Public Overloads Property AdditionalInterestListHistoryTypeId() As Integer
            Get
                Return m_AdditionalInterestListHistoryTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AdditionalInterestListHistoryTypeId, Value, "AdditionalInterestListHistoryTypeId", True)
            End Set
        End Property

        Public Overloads Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Overloads Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal Value As String)
                ' The string and byte-array properties of this class call SetFieldValue2, while
                ' its IdValue and Integer properties call SetFieldValue.
                SetFieldValue2(m_LoginName, Value, "LoginName", True)
            End Set
        End Property

        Public Overloads Property CurrentDisplayAddress() As String
            Get
                Return m_CurrentDisplayAddress
            End Get
            Set(ByVal Value As String)
                SetFieldValue2(m_CurrentDisplayAddress, Value, "CurrentDisplayAddress", True)
            End Set
        End Property

        Public Overloads Property CurrentDisplayName() As String
            Get
                Return m_CurrentDisplayName
            End Get
            Set(ByVal Value As String)
                SetFieldValue2(m_CurrentDisplayName, Value, "CurrentDisplayName", True)
            End Set
        End Property

        Public Property Changes As Byte()
            Get
                ' Returns the array itself, so changing its elements alters the stored bytes
                ' without going through SetFieldValue2.
                Return m_Changes
            End Get
            Set(ByVal Value() As Byte)
                SetFieldValue2(m_Changes, Value, "Changes", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Nulls whitespace-only strings before writing so they are left out of the output. For
        ''' example, a LoginName of "  " is written as absent and becomes "" in memory after
        ''' OnSerializedMethod.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LoginName) Then
                m_LoginName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CurrentDisplayName) Then
                m_CurrentDisplayName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CurrentDisplayAddress) Then
                m_CurrentDisplayAddress = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores "" for the three strings once writing ends, so the live object never keeps the
        ''' Nothing values set just before.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If

            If m_CurrentDisplayName Is Nothing Then
                m_CurrentDisplayName = String.Empty
            End If

            If m_CurrentDisplayAddress Is Nothing Then
                m_CurrentDisplayAddress = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Gives omitted strings "" after reading. This also turns a display name or address that
        ''' was Nothing before serialization into "".
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If

            If m_CurrentDisplayName Is Nothing Then
                m_CurrentDisplayName = String.Empty
            End If

            If m_CurrentDisplayAddress Is Nothing Then
                m_CurrentDisplayAddress = String.Empty
            End If
        End Sub

    End Class
End Namespace
