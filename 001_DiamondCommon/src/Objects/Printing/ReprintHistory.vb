' Describes one reprint record, a row of the ReprintHistory table under Connection_Company: form
' version, print event id, reprint date, user, location, recipient and descriptive text. Each
' property returns its backing field and writes through the inherited SetFieldValue, while
' DataField attributes tie each field to its column. The three serialization callbacks follow the
' same pattern as PrintEvent. Blank strings and an empty ReprintDate become Nothing before writing
' so they are omitted, then are restored to String.Empty and the empty date after writing and
' after reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Printing

    ''' <summary>
    ''' DataTable names the source, table, key column and key-column list used by the inherited
    ''' InsPolicyObject mapping. DataFieldMissing lists three column names, none of which has a
    ''' field in this class.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ReprintHistory", "reprinthistory_id", New String() {"reprinthistory_id"})> _
    <DataFieldMissing("detailstatuscode_id", "added_date", "pcadded_date")>
    Public Class ReprintHistory
        Inherits InsPolicyObject

        Public Sub New()
        End Sub

        <DataField("reprinthistory_id")> _
        <DataMember(Name:="ReprintHistoryId", EmitDefaultValue:=False)> _
        Protected m_ReprintHistoryId As IdValue
        Public Property ReprintHistoryId() As IdValue
            Get
                ' Creates an IdValue on first read, so callers never get Nothing from the getter.
                ' Serialization reads the field directly, so an id that was never read or set
                ' stays Nothing and is omitted from the output.
                If m_ReprintHistoryId Is Nothing Then m_ReprintHistoryId = New IdValue
                Return m_ReprintHistoryId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_ReprintHistoryId, value, "ReprintHistoryId", True)
            End Set
        End Property

        <DataField("formversion_id")> _
        <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)> _
        Protected m_FormVersionId As Integer
        Public Property FormVersionId() As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_FormVersionId, value, "FormVersionId", True)
            End Set
        End Property

        <DataField("printevent_id")> _
        <DataMember(Name:="PrintEventId", EmitDefaultValue:=False)> _
        Protected m_PrintEventId As Integer
        Public Property PrintEventId() As Integer
            Get
                Return m_PrintEventId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PrintEventId, value, "PrintEventId", True)
            End Set
        End Property

        <DataField("reprint_date")> _
        <DataMember(Name:="ReprintDate", EmitDefaultValue:=False)> _
        Protected m_ReprintDate As InsDateTime
        Public Property ReprintDate() As InsDateTime
            Get
                Return m_ReprintDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReprintDate, value, "ReprintDate", True)
            End Set
        End Property

        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        <DataField("reprintlocation_id")> _
        <DataMember(Name:="ReprintLocationId", EmitDefaultValue:=False)> _
        Protected m_ReprintLocationId As Integer
        Public Property ReprintLocationId() As Integer
            Get
                Return m_ReprintLocationId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ReprintLocationId, value, "ReprintLocationId", True)
            End Set
        End Property

        <DataField("recipient")> _
        <DataMember(Name:="Recipient", EmitDefaultValue:=False)> _
        Protected m_Recipient As String
        Public Property Recipient() As String
            Get
                Return m_Recipient
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Recipient, value, "Recipient", True)
            End Set
        End Property

        <DataField("form_description")> _
        <DataMember(Name:="FormDescription", EmitDefaultValue:=False)> _
        Protected m_FormDescription As String
        Public Property FormDescription() As String
            Get
                Return m_FormDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FormDescription, value, "FormDescription", True)
            End Set
        End Property

        <DataField("unit_description")> _
        <DataMember(Name:="UnitDescription", EmitDefaultValue:=False)> _
        Protected m_UnitDescription As String
        Public Property UnitDescription() As String
            Get
                Return m_UnitDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_UnitDescription, value, "UnitDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Turns Nothing, empty or whitespace strings into Nothing and an empty ReprintDate into
        ''' its nothing state, so these EmitDefaultValue False members are skipped. For example, a
        ''' Recipient of a single space is not written.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Recipient) Then
                m_Recipient = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FormDescription) Then
                m_FormDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_UnitDescription) Then
                m_UnitDescription = Nothing
            End If
            If m_ReprintDate.IsEmpty Then
                m_ReprintDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Reverses that after writing, so code still holding the object sees String.Empty rather
        ''' than Nothing. A whitespace-only value comes back as String.Empty, not as the original
        ''' spaces.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Recipient Is Nothing Then
                m_Recipient = String.Empty
            End If
            If m_FormDescription Is Nothing Then
                m_FormDescription = String.Empty
            End If
            If m_UnitDescription Is Nothing Then
                m_UnitDescription = String.Empty
            End If
            If m_ReprintDate.IsNothing Then
                m_ReprintDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Applies the same defaults after reading, because absent members and the skipped
        ''' constructor leave the string fields Nothing. ReprintHistoryId is not reset here, but its
        ''' getter creates an IdValue on demand.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Recipient Is Nothing Then
                m_Recipient = String.Empty
            End If
            If m_FormDescription Is Nothing Then
                m_FormDescription = String.Empty
            End If
            If m_UnitDescription Is Nothing Then
                m_UnitDescription = String.Empty
            End If
            If m_ReprintDate.IsNothing Then
                m_ReprintDate.SetToEmpty()
            End If
        End Sub
    End Class

End Namespace
