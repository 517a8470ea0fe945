' Holds one message belonging to a property risk info transmission. It carries the transmission id
' and a message number as IdValue fields, plus description, severity and type text. Properties
' read the fields directly and write through the inherited SetFieldValue. The serialization hooks
' turn blank strings into Nothing before a DataContractSerializer write, so
' EmitDefaultValue:=False drops them, and restore String.Empty afterwards and after a read.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "PropertyRiskInfoTransmissionMessage")>
    <DataTable("Connection_Company", "PropertyRiskInfoTransmissionMessage", "", "propertyriskinfotransmission_id", "propertyriskinfotransmissionmessage_num")>
    Public Class PropertyRiskInfoTransmissionMessage
        Inherits InsTableObject

#Region "Private Variables"

        <DataField("propertyriskinfotransmissionmessage_num")> <DataMember(Name:="PropertyRiskInfoTransmissionMessageNum", EmitDefaultValue:=False)> Protected m_PropertyRiskInfoTransmissionMessageNum As IdValue
        <DataField("propertyriskinfotransmission_id")> <DataMember(Name:="PropertyRiskInfoTransmissionId", EmitDefaultValue:=False)> Protected m_PropertyRiskInfoTransmissionId As IdValue
        <DataField("message_dscr")> <DataMember(Name:="MessageDscr", EmitDefaultValue:=False)> Protected m_MessageDscr As String = String.Empty
        <DataField("message_severity")> <DataMember(Name:="MessageSeverity", EmitDefaultValue:=False)> Protected m_MessageSeverity As String = String.Empty
        <DataField("message_type")> <DataMember(Name:="MessageType", EmitDefaultValue:=False)> Protected m_MessageType As String

#End Region

#Region "Public Properties"
        Public Property PropertyRiskInfoTransmissionMessageNum() As IdValue
            Get
                ' The getter creates an IdValue on first read, so it never returns Nothing.
                ' PropertyRiskInfoTransmissionId uses the same pattern.
                If (m_PropertyRiskInfoTransmissionMessageNum Is Nothing) Then m_PropertyRiskInfoTransmissionMessageNum = New IdValue
                Return m_PropertyRiskInfoTransmissionMessageNum
            End Get
            Set(value As IdValue)
                ' This is an IdValue setter. Like every setter in this class, it passes True as
                ' the last SetFieldValue argument instead of assigning the field directly.
                SetFieldValue(Of IdValue)(m_PropertyRiskInfoTransmissionMessageNum, value, "PropertyRiskInfoTransmissionMessageNum", True)
            End Set
        End Property

        Public Property PropertyRiskInfoTransmissionId() As IdValue
            Get
                If (m_PropertyRiskInfoTransmissionId Is Nothing) Then m_PropertyRiskInfoTransmissionId = New IdValue
                Return m_PropertyRiskInfoTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_PropertyRiskInfoTransmissionId, value, "PropertyRiskInfoTransmissionId", True)
            End Set
        End Property

        Public Property MessageDscr() As String
            Get
                Return m_MessageDscr
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MessageDscr, value, "MessageDscr", True)
            End Set
        End Property

        Public Property MessageSeverity() As String
            Get
                Return m_MessageSeverity
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MessageSeverity, value, "MessageSeverity", True)
            End Set
        End Property

        Public Property MessageType() As String
            Get
                Return m_MessageType
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MessageType, value, "MessageType", True)
            End Set
        End Property

#End Region

#Region "Generated Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace-only text becomes Nothing just before the write, so it is
            ' omitted. For example, a MessageSeverity of a single space is not emitted.
            If String.IsNullOrWhiteSpace(m_MessageDscr) Then m_MessageDscr = Nothing
            If String.IsNullOrWhiteSpace(m_MessageSeverity) Then m_MessageSeverity = Nothing
            If String.IsNullOrWhiteSpace(m_MessageType) Then m_MessageType = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After the write, Nothing goes back to String.Empty. A MessageSeverity that held one
            ' space therefore stays String.Empty on the sending side.
            If (m_MessageDscr Is Nothing) Then m_MessageDscr = String.Empty
            If (m_MessageSeverity Is Nothing) Then m_MessageSeverity = String.Empty
            If (m_MessageType Is Nothing) Then m_MessageType = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The reader leaves absent strings as Nothing because it does not run field
            ' initializers. Here they become String.Empty, so callers can compare or trim them
            ' without a null check.
            If (m_MessageDscr Is Nothing) Then m_MessageDscr = String.Empty
            If (m_MessageSeverity Is Nothing) Then m_MessageSeverity = String.Empty
            If (m_MessageType Is Nothing) Then m_MessageType = String.Empty
        End Sub

#End Region
    End Class

End Namespace
