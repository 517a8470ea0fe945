' Holds one third-party transmission record. Its fields cover the record's ids, unit number, type,
' user and status ids, sent and received dates, two pairs of export and import XML, error text, a
' display address, a limit and a deductible. Each field is bound to a database column by DataField
' and to a serialized member by DataMember, and the DataLoader and DataTable attributes tie the
' class to a company-connection table keyed on its id column. Every property setter routes through
' the inherited SetFieldValue instead of assigning the field. The three serialization callbacks
' work as one cycle: blank XML and empty dates become their null form before writing, so
' EmitDefaultValue:=False leaves them out, and after writing or reading they return to empty.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    
    ''' <summary>
    ''' This class represents a Munich RE Transmission.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "MunichRETransmission")>
    <DataTable("Connection_Company", "MunichRETransmission", "munichretransmission_id", "munichretransmission_id")>
    Public Class MunichRETransmission
        Inherits InsPolicyObject

#Region "Member Variables"


        ''' <summary>
        ''' No initializer, so this stays Nothing until the property getter first runs or a value is
        ''' set or loaded. Until then, EmitDefaultValue:=False omits it from serialized output.
        ''' </summary>
        <DataField("munichretransmission_id")>
        <DataMember(Name:="MunichRETransmissionId", EmitDefaultValue:=False)>
        Protected m_MunichRETransmissionId As IdValue

        ''' <summary>
        ''' Integer fields left at 0 are omitted by EmitDefaultValue:=False and read back as 0, so a
        ''' zero value survives a round-trip unchanged.
        ''' </summary>
        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer

        ''' <summary>
        ''' This field and the two after it are Private, unlike the protected fields around them.
        ''' Subclasses can reach them only through their properties.
        ''' </summary>
        <DataField("thirdpartytype_id")>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        <DataField("thirdpartystatus_id")>
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Integer

        ''' <summary>
        ''' Neither date field has an initializer. The serialization callbacks call IsEmpty,
        ''' IsNothing, SetToNothing and SetToEmpty on them directly, so they must hold an instance
        ''' whenever serialization runs.
        ''' </summary>
        <DataField("sent_date")>
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)>
        Protected m_SentDate As InsDateTime

        <DataField("received_date")>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime

        ''' <summary>
        ''' Starts as String.Empty so the getter returns an empty string, not Nothing. This XML
        ''' field and the next three are the strings the callbacks keep that way across
        ''' serialization.
        ''' </summary>
        <DataField("register_token_export_xml")>
        <DataMember(Name:="RegisterTokenExportXML", EmitDefaultValue:=False)>
        Protected m_RegisterTokenExportXML As String = String.Empty

        <DataField("register_token_import_xml")>
        <DataMember(Name:="RegisterTokenImportXML", EmitDefaultValue:=False)>
        Protected m_RegisterTokenImportXML As String = String.Empty

        <DataField("export_xml")>
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
        Protected m_ExportXML As String = String.Empty

        <DataField("import_xml")>
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
        Protected m_ImportXML As String = String.Empty

        ''' <summary>
        ''' The callbacks do not touch this field or the three string fields after it. An empty
        ''' value is therefore still written out, and a member missing from incoming data stays
        ''' Nothing after reading, because deserialization does not run field initializers.
        ''' </summary>
        <DataField("error_dscr")>
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Protected m_ErrorDescription As String = String.Empty

        <DataField("display_address")>
        <DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
        Protected m_DisplayAddress As String = String.Empty

        ''' <summary>
        ''' Held as text rather than a number, so this class does no numeric parsing, formatting or
        ''' range checking on it.
        ''' </summary>
        <DataField("limit")>
        <DataMember(Name:="Limit", EmitDefaultValue:=False)>
        Protected m_Limit As String = String.Empty

        <DataField("deductible")>
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)>
        Protected m_Deductible As String = String.Empty

#End Region


#Region "Public Properties"

        Public Property MunichRETransmissionId() As IdValue
            Get
                ' Creates the id on first read, so callers never get Nothing from this getter. The
                ' created object is stored and returned again on later reads.
                If ReferenceEquals(m_MunichRETransmissionId, Nothing) Then
                    m_MunichRETransmissionId = New IdValue()
                End If
                Return m_MunichRETransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' Passes the property's own name and True, the same pattern every setter in this
                ' class follows. Keep the name string in step if the property is renamed.
                Me.SetFieldValue(m_MunichRETransmissionId, value, "MunichRETransmissionId", True)
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property SentDate() As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate() As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property RegisterTokenExportXML() As String
            Get
                Return m_RegisterTokenExportXML
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_RegisterTokenExportXML, value, "RegisterTokenExportXML", True)
            End Set
        End Property

        Public Property RegisterTokenImportXML() As String
            Get
                Return m_RegisterTokenImportXML
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_RegisterTokenImportXML, value, "RegisterTokenImportXML", True)
            End Set
        End Property

        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ExportXML, value, "ExportXML", True)
            End Set
        End Property

        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ImportXML, value, "ImportXML", True)
            End Set
        End Property

        Public Property ErrorDescription() As String
            Get
                Return m_ErrorDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ErrorDescription, value, "ErrorDescription", True)
            End Set
        End Property

        Public Property DisplayAddress() As String
            Get
                Return m_DisplayAddress
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_DisplayAddress, value, "DisplayAddress", True)
            End Set
        End Property

        Public Property Limit() As String
            Get
                Return m_Limit
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Limit, value, "Limit", True)
            End Set
        End Property

        Public Property Deductible() As String
            Get
                Return m_Deductible
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Deductible, value, "Deductible", True)
            End Set
        End Property

#End Region
#Region "Methods"

        ''' <summary>
        ''' Calls before serializing type.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>
        ''' DO NOT USE "SetFieldValue" method in this method or any of the serialization methods.
        ''' You will cause a stack overflow on the server.
        ''' </remarks>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace catches Nothing, "" and blanks alike. For example, "   " becomes
            ' Nothing here and is left out of the output, and the OnSerialized step then turns it
            ' into "". A whitespace-only value therefore ends up empty even on the sending object.
            If (String.IsNullOrWhiteSpace(m_ExportXML)) Then
                m_ExportXML = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_ImportXML)) Then
                m_ImportXML = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_RegisterTokenExportXML)) Then
                m_RegisterTokenExportXML = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_RegisterTokenImportXML)) Then
                m_RegisterTokenImportXML = Nothing
            End If

            ' Empty dates are switched to their nothing state so they are not written. The
            ' OnSerialized step reverses this for the same two fields.
            If (m_SentDate.IsEmpty()) Then
                m_SentDate.SetToNothing()
            End If

            If (m_ReceivedDate.IsEmpty()) Then
                m_ReceivedDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Calls after the classes type has been serialized.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>
        ''' DO NOT USE "SetFieldValue" method in this method or any of the serialization methods.
        ''' You will cause a stack overflow on the server.
        ''' </remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and restores Nothing to String.Empty for the same four fields
            ' nulled before writing, so code still holding the object sees empty strings again.
            If (ReferenceEquals(m_ExportXML, Nothing)) Then
                m_ExportXML = String.Empty
            End If

            If (ReferenceEquals(m_ImportXML, Nothing)) Then
                m_ImportXML = String.Empty
            End If

            If (ReferenceEquals(m_RegisterTokenExportXML, Nothing)) Then
                m_RegisterTokenExportXML = String.Empty
            End If

            If (ReferenceEquals(m_RegisterTokenImportXML, Nothing)) Then
                m_RegisterTokenImportXML = String.Empty
            End If

            ' Mirrors the two date checks in OnSerializingMethod in reverse, switching
            ' nothing-state dates back to empty.
            If (m_SentDate.IsNothing()) Then
                m_SentDate.SetToEmpty()
            End If

            If (m_ReceivedDate.IsNothing()) Then
                m_ReceivedDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Calls after the classes type has been de-serialized.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>
        ''' DO NOT USE "SetFieldValue" method in this method or any of the serialization methods.
        ''' You will cause a stack overflow on the server.
        ''' </remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization creates the object without running constructors or field
            ' initializers. A member left out of incoming data would otherwise stay Nothing, so
            ' each normalized string is reset to String.Empty here.
            If (ReferenceEquals(m_ExportXML, Nothing)) Then
                m_ExportXML = String.Empty
            End If

            If (ReferenceEquals(m_ImportXML, Nothing)) Then
                m_ImportXML = String.Empty
            End If

            If (ReferenceEquals(m_RegisterTokenExportXML, Nothing)) Then
                m_RegisterTokenExportXML = String.Empty
            End If

            If (ReferenceEquals(m_RegisterTokenImportXML, Nothing)) Then
                m_RegisterTokenImportXML = String.Empty
            End If

            ' Gives both dates the same empty state a freshly serialized object has, so sent and
            ' received objects compare the same way.
            If (m_SentDate.IsNothing()) Then
                m_SentDate.SetToEmpty()
            End If

            If (m_ReceivedDate.IsNothing()) Then
                m_ReceivedDate.SetToEmpty()
            End If
        End Sub
#End Region

    End Class
End Namespace
