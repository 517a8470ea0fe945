' A persistable and serializable record that holds identifiers, a status, sent and received dates,
' exported and imported XML text and an error description. Each field is tied to a column by
' DataField and to a contract member by DataMember. Every setter hands its change to the inherited
' SetFieldValue. Three serialization callbacks work as a group. Before writing, blank strings and
' empty dates are switched to their nothing state, and after writing they are switched back. After
' reading, any member that is still Nothing is refilled, so callers see empty values rather than
' Nothing.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes


Namespace Objects.ThirdParty

    ''' <summary>
    ''' The DataTable attribute names TigerRiskTransmission as the table and
    ''' tigerrisktransmission_id as its single key column.
    ''' </summary>
    <Serializable> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "TigerRiskTransmission")> _
    <DataTable("Connection_Company", "TigerRiskTransmission", "tigerrisktransmission_id", New String() {"tigerrisktransmission_id"})> _
    Public Class TigerRiskTransmission
        Inherits InsPolicyObject

#Region " Private Class Members "


        ''' <summary>
        ''' This field starts as Nothing, and the TigerRiskTransmissionId getter creates it on first
        ''' read.
        ''' </summary>
        <DataField("tigerrisktransmission_id")> _
        <DataMember(Name:="TigerRiskTransmissionId", EmitDefaultValue:=False)> _
        Protected m_TigerRiskTransmissionId As IdValue
        ''' <summary>
        ''' The Int32 fields default to 0. Because EmitDefaultValue is False, a value of 0 is left
        ''' out of the serialized output, and a missing member reads back as 0.
        ''' </summary>
        <DataField("unit_num")> _
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As Int32
        <DataField("thirdpartytype_id")> _
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue := False)> _
        Private m_ThirdPartyTypeId As Int32
        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue := False)> _
        Private m_UsersId As Int32
        <DataField("thirdpartystatus_id")> _
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue := False)> _
        Private m_ThirdPartyStatusId As Int32
        <DataField("call_log_identifier")> _
        <DataMember(Name:="CallLogIdentifier", EmitDefaultValue:=False)> _
        Protected m_CallLogIdentifier As Int32
        <DataField("sent_date")> _
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
        Protected m_SentDate As InsDateTime
        <DataField("received_date")> _
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
        Protected m_ReceivedDate As InsDateTime
        ''' <summary>
        ''' The string fields start as String.Empty rather than Nothing, and the serialization
        ''' callbacks below keep them in that state outside of writing.
        ''' </summary>
        <DataField("export_xml")> _
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
        Protected m_ExportXML As String = String.Empty
        <DataField("import_xml")> _
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
        Protected m_ImportXML As String = String.Empty
        ''' <summary>
        ''' ErrorDescription is not nulled in OnSerializingMethod, so an empty description is still
        ''' written. Only the deserialization hook normalizes it.
        ''' </summary>
        <DataField("error_dscr")> _
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)> _
        Protected m_ErrorDescription As String = String.Empty


#End Region


#Region " Public Properties "

        Public Property TigerRiskTransmissionId() As IdValue
            Get
                ' Reading the property never returns Nothing. The new IdValue is stored directly
                ' and does not go through SetFieldValue.
                If m_TigerRiskTransmissionId Is Nothing Then
                    m_TigerRiskTransmissionId = New IdValue
                End If
                Return m_TigerRiskTransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' Each setter passes its backing field, the new value, its own property name and
                ' True. A new property should follow the same pattern to get the same inherited
                ' handling.
                SetFieldValue(m_TigerRiskTransmissionId, value, "TigerRiskTransmissionId", True)
            End Set
        End Property

        Public Property UnitNum() As Int32
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Int32
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property UsersId() As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Int32
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property CallLogIdentifier() As Int32
            Get
                Return m_CallLogIdentifier
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_CallLogIdentifier, value, "CallLogIdentifier", True)
            End Set
        End Property

        Public Property SentDate() As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate() As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExportXML, value, "ExportXML", True)
            End Set
        End Property

        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportXML, value, "ImportXML", True)
            End Set
        End Property

        Public Property ErrorDescription() As String
            Get
                Return m_ErrorDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ErrorDescription, value, "ErrorDescription", True)
            End Set
        End Property

#End Region

#Region " Serialization Events "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also catches whitespace-only text. For example, "  " becomes
            ' Nothing here and String.Empty in OnSerializedMethod, so that whitespace is lost from
            ' the object.
            If String.IsNullOrWhiteSpace(m_ExportXML) Then m_ExportXML = Nothing
            If String.IsNullOrWhiteSpace(m_ImportXML) Then m_ImportXML = Nothing
            ' Empty dates are switched to their nothing state only for the duration of the write.
            ' OnSerializedMethod reverses this.
            If (m_SentDate.IsEmpty()) Then m_SentDate.SetToNothing()
            If (m_ReceivedDate.IsEmpty()) Then m_ReceivedDate.SetToNothing()
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores the in-memory object after writing. Without it, ExportXML and
            ' ImportXML would return Nothing once the object had been serialized.
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If (m_SentDate.IsNothing()) Then m_SentDate.SetToEmpty()
            If (m_ReceivedDate.IsNothing()) Then m_ReceivedDate.SetToEmpty()
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' DataContract deserialization does not run field initializers, so any member that was
            ' omitted from the stream arrives as Nothing. These lines restore the same empty
            ' defaults a newly constructed object has, including ErrorDescription.
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            ' Dates that arrived in their nothing state are set to empty so that they match the
            ' state the rest of the class keeps outside serialization.
            If (m_SentDate.IsNothing()) Then m_SentDate.SetToEmpty()
            If (m_ReceivedDate.IsNothing()) Then m_ReceivedDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
