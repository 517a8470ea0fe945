' Holds one exchange with an outside service, kept as a policy object: the unit and source
' numbers, the user, type and status ids, sent and received dates, the outgoing and incoming XML,
' an error message and an identifier string. Each field is tied to a table column by DataField and
' to a serialized member by DataMember. Each property setter hands the field, the new value and
' the property name to the inherited SetFieldValue. Three serialization callbacks work as a set:
' before writing, blank strings and empty dates become Nothing so they are left out. Right after
' writing, and after reading, they are put back to String.Empty and empty dates.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
''' <summary>
''' The DataContract namespace is part of the wire format, so changing it breaks exchange with
''' anything that already reads or writes these members; DataLoader and DataTable both name the
''' Connection_Company connection, and DataTable passes the id column twice.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataLoader("Connection_Company", "LexisNexisTransmission")> _
<DataTable("Connection_Company", "LexisNexisTransmission", "lexisnexistransmission_id", "lexisnexistransmission_id")> _
Public Class LexisNexisTransmission
    Inherits InsPolicyObject

    ''' <summary>
    ''' Stays Nothing until the property getter or setter fills it in.
    ''' </summary>
    <DataField("lexisnexistransmission_id")> _
    <DataMember(Name:="LexisNexisTransmissionId", EmitDefaultValue:=False)> _
    Protected m_LexisNexisTransmissionId As IdValue

    <DataField("unit_num")> _
    <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
    Protected m_UnitNum As Integer

    <DataField("nameaddresssource_id")> _
    <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
    Protected m_NameAddressSourceId As Integer

    <DataField("thirdpartytype_id")> _
    <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
    Private m_ThirdPartyTypeId As Integer

    <DataField("users_id")> _
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
    Private m_UsersId As Integer

    <DataField("thirdpartystatus_id")> _
    <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
    Private m_ThirdPartyStatusId As Integer

    <DataField("sent_date")> _
    <DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
    Protected m_SentDate As InsDateTime

    <DataField("received_date")> _
    <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
    Protected m_ReceivedDate As InsDateTime

    ''' <summary>
    ''' Unlike m_ErrorMessage and the identifier field, the two XML fields start as Nothing and only
    ''' become String.Empty after a serialization or deserialization pass.
    ''' </summary>
    <DataField("export_xml")> _
    <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
    Protected m_ExportXML As String

    <DataField("import_xml")> _
    <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
    Protected m_ImportXML As String

    <DataField("system_generated_request")> _
    <DataMember(Name:="SystemGeneratedRequest", EmitDefaultValue:=False)> _
    Protected m_SystemGeneratedRequest As Boolean

    ''' <summary>
    ''' Starts as String.Empty, so a freshly built object reads as empty text rather than Nothing.
    ''' </summary>
    <DataField("error_message")> _
    <DataMember(Name:="ErrorMessage", EmitDefaultValue:=False)> _
    Protected m_ErrorMessage As String = String.Empty

    <DataField("lexis_nexis_identifier")> _
    <DataMember(Name:="LexisNexisIdentifier", EmitDefaultValue:=False)> _
    Protected m_LexisNexisIdentifier As String = String.Empty

#Region " Public Properties "

    Public Property LexisNexisTransmissionId() As IdValue
        Get
            ' Creating the IdValue on first read lets callers read or change the id without
            ' checking for Nothing; the new instance is stored, so later reads return the same
            ' object.
            If m_LexisNexisTransmissionId Is Nothing Then
                m_LexisNexisTransmissionId = New IdValue()
            End If
            Return m_LexisNexisTransmissionId
        End Get
        Set(value As IdValue)
            ' The third argument is the property's own name, and each setter here follows this
            ' pattern, so renaming a property means updating its string too.
            SetFieldValue(m_LexisNexisTransmissionId, value, "LexisNexisTransmissionId", True)
        End Set
    End Property

    Public Property UnitNum() As Integer
        Get
            Return m_UnitNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_UnitNum, value, "UnitNum", True)
        End Set
    End Property

    Public Property NameAddressSourceId() As Integer
        Get
            Return m_NameAddressSourceId
        End Get
        Set(value As Integer)
            SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
        End Set
    End Property

    Public Property ThirdPartyTypeId() As Integer
        Get
            Return m_ThirdPartyTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(value As Integer)
            SetFieldValue(m_UsersId, value, "UsersId", True)
        End Set
    End Property

    Public Property ThirdPartyStatusId() As Integer
        Get
            Return m_ThirdPartyStatusId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
        End Set
    End Property

    Public Property SentDate() As InsDateTime
        Get
            Return m_SentDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_SentDate, value, "SentDate", True)
        End Set
    End Property

    Public Property ReceivedDate() As InsDateTime
        Get
            Return m_ReceivedDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
        End Set
    End Property

    Public Property ExportXML() As String
        Get
            Return m_ExportXML
        End Get
        Set(value As String)
            SetFieldValue(m_ExportXML, value, "ExportXML", True)
        End Set
    End Property

    Public Property ImportXML() As String
        Get
            Return m_ImportXML
        End Get
        Set(value As String)
            SetFieldValue(m_ImportXML, value, "ImportXML", True)
        End Set
    End Property

    Public Property SystemGeneratedRequest() As Boolean
        Get
            Return m_SystemGeneratedRequest
        End Get
        Set(value As Boolean)
            SetFieldValue(m_SystemGeneratedRequest, value, "SystemGeneratedRequest", True)
        End Set
    End Property

    Public Property ErrorMessage() As String
        Get
            Return m_ErrorMessage
        End Get
        Set(value As String)
            SetFieldValue(m_ErrorMessage, value, "ErrorMessage", True)
        End Set
    End Property

    Public Property LexisNexisIdentifier() As String
        Get
            Return m_LexisNexisIdentifier
        End Get
        Set(value As String)
            SetFieldValue(m_LexisNexisIdentifier, value, "LexisNexisIdentifier", True)
        End Set
    End Property

#End Region

#Region " Serialization Methods "

    ''' <summary>
    ''' With EmitDefaultValue:=False only Nothing, not an empty string, is left out of the output;
    ''' turning blank strings into Nothing here keeps them off the wire. For example, an ExportXML
    ''' of three spaces is set to Nothing and is not written at all.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(m_ExportXML) Then
            m_ExportXML = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ImportXML) Then
            m_ImportXML = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ErrorMessage) Then
            m_ErrorMessage = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LexisNexisIdentifier) Then
            m_LexisNexisIdentifier = Nothing
        End If
        ' The dates get the same treatment through InsDateTime: an empty date is switched to its
        ' Nothing state so it is not emitted either.
        If m_SentDate.IsEmpty() Then
            m_SentDate.SetToNothing()
        End If
        If m_ReceivedDate.IsEmpty() Then
            m_ReceivedDate.SetToNothing()
        End If
    End Sub

    ''' <summary>
    ''' Runs after writing and undoes the blanking, so the live object goes on holding String.Empty
    ''' and empty dates; a value that was only whitespace, such as three spaces, is String.Empty
    ''' from here on.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_ExportXML Is Nothing Then
            m_ExportXML = String.Empty
        End If
        If m_ImportXML Is Nothing Then
            m_ImportXML = String.Empty
        End If
        If m_ErrorMessage Is Nothing Then
            m_ErrorMessage = String.Empty
        End If
        If m_LexisNexisIdentifier Is Nothing Then
            m_LexisNexisIdentifier = String.Empty
        End If
        If m_SentDate.IsNothing() Then
            m_SentDate.SetToEmpty()
        End If
        If m_ReceivedDate.IsNothing() Then
            m_ReceivedDate.SetToEmpty()
        End If
    End Sub

    ''' <summary>
    ''' Members that were left out of the payload arrive as Nothing; this turns them back into
    ''' String.Empty and empty dates, the same state OnSerializedMethod leaves on the sending side.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_ExportXML Is Nothing Then
            m_ExportXML = String.Empty
        End If
        If m_ImportXML Is Nothing Then
            m_ImportXML = String.Empty
        End If
        If m_ErrorMessage Is Nothing Then
            m_ErrorMessage = String.Empty
        End If
        If m_LexisNexisIdentifier Is Nothing Then
            m_LexisNexisIdentifier = String.Empty
        End If
        If m_SentDate.IsNothing() Then
            m_SentDate.SetToEmpty()
        End If
        If m_ReceivedDate.IsNothing() Then
            m_ReceivedDate.SetToEmpty()
        End If
    End Sub

#End Region

End Class
End Namespace
