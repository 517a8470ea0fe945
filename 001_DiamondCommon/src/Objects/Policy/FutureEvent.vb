' Represents a scheduled policy event as a serializable data contract. DataField pairs each field
' with a column of the FutureEvents table named in the class DataTable attribute. Getters return
' backing fields directly, and every assignment goes through the base class: SetFieldValue for
' most fields, SetFieldValue2 for the deleted-record and processed fields. The event number is
' created on first read, so that getter never returns Nothing. Serialization callbacks set blank
' strings to Nothing and empty dates to their nothing state before writing, so
' EmitDefaultValue:=False omits the strings. They restore the empty defaults after writing and
' after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>
    ''' The key column list in this attribute holds only policy_id and futureevents_num;
    ''' futureeventstype_id sits under the primary key heading in this class but is not in that
    ''' list.
    ''' </summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "FutureEvents", "", New String() {"policy_id", "futureevents_num"})> _
    Public Class FutureEvent
        Inherits InsObject

        ' Constructor
#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

        ' Properties
#Region " Public Properties "

        ' Primary key fields
        '========================================================================

        Public Property [PolicyId]() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                ' PolicyId is a plain Integer, so an unset id is 0; with EmitDefaultValue:=False a
                ' 0 is left out of serialized output and reads back as 0.
                MyBase.SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property [FutureEventsNum]() As IdValue
            Get
                ' Lazy creation lets callers read or change FutureEventsNum without a null check.
                ' The first read on a fresh or deserialized object stores a new IdValue in the
                ' field, so even a getter call changes m_FutureEventsNum.
                If m_FutureEventsNum Is Nothing Then
                    m_FutureEventsNum = New IdValue()
                End If
                Return m_FutureEventsNum
            End Get
            Set(ByVal Value As IdValue)
                MyBase.SetFieldValue(m_FutureEventsNum, Value, "FutureEventsNum", True)
            End Set
        End Property

        Public Property [FutureEventsTypeId]() As Integer
            Get
                Return m_FutureEventsTypeId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_FutureEventsTypeId, Value, "FutureEventsTypeId", True)
            End Set
        End Property

        ' Non-primary key fields
        '========================================================================

        Public Property [TransDate]() As InsDateTime
            Get
                ' TransDate, RollDate and RollTime are InsDateTime values whose empty state is
                ' toggled by the serialization callbacks; RollDate and RollTime are separate
                ' fields handled independently.
                Return m_TransDate
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_TransDate, Value, "TransDate", True)
            End Set
        End Property

        Public Property [TransSourceId]() As Integer
            Get
                Return m_TransSourceId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_TransSourceId, Value, "TransSourceId", True)
            End Set
        End Property

        Public Property [TransReasonId]() As Integer
            Get
                Return m_TransReasonId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_TransReasonId, Value, "TransReasonId", True)
            End Set
        End Property

        Public Property [TransRemark]() As String
            Get
                Return m_TransRemark
            End Get
            Set(ByVal Value As String)
                ' TransRemark is the only string among the table columns; it gets the same
                ' blank-to-Nothing handling as the joined strings in the callbacks.
                MyBase.SetFieldValue(m_TransRemark, Value, "TransRemark", True)
            End Set
        End Property

        Public Property [UserId]() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_UserId, Value, "UserId", True)
            End Set
        End Property

        Public Property [RollDate]() As InsDateTime
            Get
                Return m_RollDate
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_RollDate, Value, "RollDate", True)
            End Set
        End Property

        Public Property [RollTime]() As InsDateTime
            Get
                Return m_RollTime
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_RollTime, Value, "RollTime", True)
            End Set
        End Property

        Public Property [StatuscodeId]() As Integer
            Get
                Return m_StatuscodeId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_StatuscodeId, Value, "StatuscodeId", True)
            End Set
        End Property

        ' Joined fields
        '========================================================================

        Public Property [FutureEventsType]() As String
            Get
                ' The joined strings share their names with the id properties above
                ' (FutureEventsType beside FutureEventsTypeId, and so on). Their DataField
                ' attributes pass True as a second argument, which sets them apart from the table
                ' columns.
                Return m_FutureEventsType
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_FutureEventsType, Value, "FutureEventsType", True)
            End Set
        End Property

        Public Property [TransReason]() As String
            Get
                Return m_TransReason
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_TransReason, Value, "TransReason", True)
            End Set
        End Property

        Public Property [TransSource]() As String
            Get
                Return m_TransSource
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_TransSource, Value, "TransSource", True)
            End Set
        End Property

        Public Property [User]() As String
            Get
                Return m_User
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_User, Value, "User", True)
            End Set
        End Property

        ' Version 1 
        '========================================================================

        Public Property [DeletedDate]() As Date
            Get
                ' DeletedDate is a plain Date rather than InsDateTime, so the callbacks do not
                ' touch it. Its default value is simply omitted on write and read back as the
                ' default.
                Return m_DeletedDate
            End Get
            Set(ByVal Value As Date)
                ' The Version 1 and Version 2 properties call SetFieldValue2 rather than
                ' SetFieldValue, so their changes take a different base-class path from the fields
                ' above.
                MyBase.SetFieldValue2(m_DeletedDate, Value, "DeletedDate", True)
            End Set
        End Property

        Public Property [DeletedUserId]() As Integer
            Get
                Return m_DeletedUserId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue2(m_DeletedUserId, Value, "DeletedUserId", True)
            End Set
        End Property

        Public Property [DeletedUserName]() As String
            Get
                ' Unlike the other strings, m_DeletedUserName has no String.Empty initializer and
                ' the callbacks leave it alone, so this getter can return Nothing on a new or
                ' deserialized object.
                Return m_DeletedUserName
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue2(m_DeletedUserName, Value, "DeletedUserName", True)
            End Set
        End Property

        ' Version 2 
        '========================================================================

        Public Property [Processed]() As Boolean
            Get
                Return m_Processed
            End Get
            Set(ByVal Value As Boolean)
                ' A False value is omitted on write and read back as False, so Processed
                ' round-trips even when the member is absent.
                MyBase.SetFieldValue2(m_Processed, Value, "Processed", True)
            End Set
        End Property

#End Region


        ' Members
#Region " Protected and Friend Members "

        ' Version 3
#Region " Data "

        ' Primary key fields
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("futureevents_num"), DataMember(Name:="FutureEventsNum", EmitDefaultValue:=False)> _
        Protected m_FutureEventsNum As IdValue

        <DataField("futureeventstype_id"), DataMember(Name:="FutureEventsTypeId", EmitDefaultValue:=False)> _
        Protected m_FutureEventsTypeId As Integer

        ' Non-primary key fields
        <DataField("trans_date"), DataMember(Name:="TransDate", EmitDefaultValue:=False)> _
        Protected m_TransDate As InsDateTime

        <DataField("transsource_id"), DataMember(Name:="TransSourceId", EmitDefaultValue:=False)> _
        Protected m_TransSourceId As Integer

        <DataField("transreason_id"), DataMember(Name:="TransReasonId", EmitDefaultValue:=False)> _
        Protected m_TransReasonId As Integer

        <DataField("trans_remark"), DataMember(Name:="TransRemark", EmitDefaultValue:=False)> _
        Protected m_TransRemark As String = String.Empty

        <DataField("users_id"), DataMember(Name:="UserId", EmitDefaultValue:=False)> _
        Protected m_UserId As Integer

        <DataField("roll_date"), DataMember(Name:="RollDate", EmitDefaultValue:=False)> _
        Protected m_RollDate As InsDateTime

        <DataField("roll_time"), DataMember(Name:="RollTime", EmitDefaultValue:=False)> _
        Protected m_RollTime As InsDateTime

        <DataField("statuscode_id"), DataMember(Name:="StatuscodeId", EmitDefaultValue:=False)> _
        Protected m_StatuscodeId As Integer


        ' Joined Fields
        <DataField("futureeventstype", True), DataMember(Name:="FutureEventsType", EmitDefaultValue:=False)> _
        Protected m_FutureEventsType As String = String.Empty

        <DataField("transreason", True), DataMember(Name:="TransReason", EmitDefaultValue:=False)> _
        Protected m_TransReason As String = String.Empty

        <DataField("transsource", True), DataMember(Name:="TransSource", EmitDefaultValue:=False)> _
        Protected m_TransSource As String = String.Empty

        ''' <summary>
        ''' The column is username while the data member is named User, so serialized output uses
        ''' the property name rather than the column name.
        ''' </summary>
        <DataField("username", True), DataMember(Name:="User", EmitDefaultValue:=False)> _
        Protected m_User As String = String.Empty

        ' Version 1 
        <DataField("deleted_date"), DataMember(Name:="DeletedDate", EmitDefaultValue:=False)> _
        Protected m_DeletedDate As System.DateTime

        <DataField("deleted_users_id"), DataMember(Name:="DeletedUserId", EmitDefaultValue:=False)> _
        Protected m_DeletedUserId As Integer

        ''' <summary>
        ''' deleted_username carries the same True second argument as the joined fields, although it
        ''' sits in the Version 1 group.
        ''' </summary>
        <DataField("deleted_username", True), DataMember(Name:="DeletedUserName", EmitDefaultValue:=False)> _
        Protected m_DeletedUserName As String

        ' Version 2
        <DataField("processed"), DataMember(Name:="Processed", EmitDefaultValue:=False)> _
        Protected m_Processed As Boolean

#End Region

        ' Serialization
#Region " Serialization "

        ''' <summary>
        ''' Runs before writing. Empty and whitespace-only values among the five initialized strings
        ''' become Nothing, so EmitDefaultValue:=False omits them, and each empty InsDateTime is
        ''' switched to its nothing state. The Integer, Boolean and Date fields need no handling
        ''' here.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_TransRemark) Then
                m_TransRemark = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FutureEventsType) Then
                m_FutureEventsType = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_TransReason) Then
                m_TransReason = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_TransSource) Then
                m_TransSource = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_User) Then
                m_User = Nothing
            End If

            If m_TransDate.IsEmpty() Then m_TransDate.SetToNothing()
            If m_RollDate.IsEmpty() Then m_RollDate.SetToNothing()
            If m_RollTime.IsEmpty() Then m_RollTime.SetToNothing()
        End Sub

        ''' <summary>
        ''' Restores defaults once writing is done, so the live object again holds no Nothing
        ''' strings. Text that was whitespace-only, such as a TransRemark of "  ", is now "" rather
        ''' than its former value.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_TransRemark Is Nothing Then m_TransRemark = String.Empty
            If m_FutureEventsType Is Nothing Then m_FutureEventsType = String.Empty
            If m_TransReason Is Nothing Then m_TransReason = String.Empty
            If m_TransSource Is Nothing Then m_TransSource = String.Empty
            If m_User Is Nothing Then m_User = String.Empty

            If m_TransDate.IsNothing() Then m_TransDate.SetToEmpty()
            If m_RollDate.IsNothing() Then m_RollDate.SetToEmpty()
            If m_RollTime.IsNothing() Then m_RollTime.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Deserialization skips field initializers, so absent members leave these strings Nothing.
        ''' This gives a read object the same String.Empty and empty-date state as a constructed
        ''' one; m_DeletedUserName is left as read.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_TransRemark Is Nothing Then m_TransRemark = String.Empty
            If m_FutureEventsType Is Nothing Then m_FutureEventsType = String.Empty
            If m_TransReason Is Nothing Then m_TransReason = String.Empty
            If m_TransSource Is Nothing Then m_TransSource = String.Empty
            If m_User Is Nothing Then m_User = String.Empty

            If m_TransDate.IsNothing() Then m_TransDate.SetToEmpty()
            If m_RollDate.IsNothing() Then m_RollDate.SetToEmpty()
            If m_RollTime.IsNothing() Then m_RollTime.SetToEmpty()
        End Sub

#End Region

#End Region

    End Class

End Namespace
