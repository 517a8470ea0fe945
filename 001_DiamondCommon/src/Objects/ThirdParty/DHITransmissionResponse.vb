' A serializable data object holds one response row: an id, an integer error code, an error
' message, a driver rank and an added date. DataField attributes map each field to a database
' column, and DataMember attributes map it to a contract member name. Property setters route
' writes through the inherited SetFieldValue. The serialization callbacks swap blank strings for
' Nothing before writing, so EmitDefaultValue:=False leaves them out. After writing or reading,
' they put empty strings back in place of Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable()>
    <DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    <DataLoader("Connection_Company", "DHITransmissionResponse")>
    <DataTable("Connection_Company", "DHITransmissionResponse", "", "dhitransmission_id")>
    Public Class DHITransmissionResponse
        Inherits InsObject

#Region "Protected Data"

        <DataField("dhitransmission_id")>
        <DataMember(Name:="DHITransmissionId", EmitDefaultValue:=False)>
        Protected m_DHITransmissionId As IdValue

        <DataField("error_code")>
        <DataMember(Name:="ErrorCode", EmitDefaultValue:=False)>
        Protected m_ErrorCode As Integer

        <DataField("error_message")>
        <DataMember(Name:="ErrorMessage", EmitDefaultValue:=False)>
        Protected m_ErrorMessage As String = String.Empty

        <DataField("driver_rank")>
        <DataMember(Name:="DriverRank", EmitDefaultValue:=False)>
        Protected m_DriverRank As String = String.Empty

        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#

#End Region

#Region "Public Interface"

        Public Property DHITransmissionId() As IdValue
            Get
                ' Creates the IdValue on first read without calling SetFieldValue, so a reader
                ' never gets Nothing even when no id was assigned or deserialized.
                If (m_DHITransmissionId Is Nothing) Then m_DHITransmissionId = New IdValue
                Return m_DHITransmissionId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_DHITransmissionId, value, "DHITransmissionId", True)
            End Set
        End Property
        Public Property ErrorCode() As Integer
            Get
                Return m_ErrorCode
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ErrorCode, Value, "ErrorCode", True)
            End Set
        End Property

        Public Property ErrorMessage() As String
            Get
                Return m_ErrorMessage
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ErrorMessage, Value, "ErrorMessage", True)
            End Set
        End Property

        Public Property DriverRank() As String
            Get
                Return m_DriverRank
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DriverRank, Value, "DriverRank", True)
            End Set
        End Property

        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal Value As Date)
                SetFieldValue(m_PCAddedDate, Value, "PCAddedDate", True)
            End Set
        End Property

#End Region

#Region "Constructors"
#End Region

#Region "Serialize"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Whitespace-only text counts as blank here, so an ErrorMessage of "  " is omitted
            ' from the stream and is left as an empty string once OnSerializedMethod runs.
            If (String.IsNullOrWhiteSpace(m_ErrorMessage)) Then
                m_ErrorMessage = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_DriverRank)) Then
                m_DriverRank = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Undoes the blanking done in OnSerializingMethod, so the live object goes back to
            ' holding empty strings after it has been written out.
            If (m_ErrorMessage Is Nothing) Then
                m_ErrorMessage = String.Empty
            End If

            If (m_DriverRank Is Nothing) Then
                m_DriverRank = String.Empty
            End If

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' DataContract deserialization does not run field initializers, so a member missing
            ' from the stream leaves the field Nothing until this restores the empty string.
            If (m_ErrorMessage Is Nothing) Then
                m_ErrorMessage = String.Empty
            End If

            If (m_DriverRank Is Nothing) Then
                m_DriverRank = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
