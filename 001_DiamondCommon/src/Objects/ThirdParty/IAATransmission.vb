' Holds one row of the IAATransmission table: the claim control and vehicle it belongs to, type,
' user and status ids, sent and received dates, the outgoing and returned XML, and an error code
' with its description. The DataField attributes map each field to a column, and the DataMember
' attributes give its serialized name. Every setter passes the new value to the inherited
' SetFieldValue along with the property name and True. Three serialization callbacks work as a
' pair around each write: blank strings and empty dates become Nothing before the object is
' serialized, and are turned back into String.Empty and empty dates afterwards and after
' deserialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty

    ''' <summary>
    ''' The DataTable attribute names iaatransmission_id both as the identifier column and as the
    ''' only entry in the key-column array.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "IAATransmission")>
    <DataTable("Connection_Company", "IAATransmission", "iaatransmission_id", New String() {"iaatransmission_id"})>
    Public Class IAATransmission
        Inherits InsTableObject

        ''' <summary>
        ''' Left unset at construction. The IAATransmissionId getter creates it the first time it is
        ''' read.
        ''' </summary>
        <DataField("iaatransmission_id")>
        <DataMember(Name:="IAATransmissionId", EmitDefaultValue:=False)>
        Protected m_IAATransmissionId As IdValue
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleNum As Integer
        ''' <summary>
        ''' A Byte, so it holds only 0 to 255. The matching column must fit that range.
        ''' </summary>
        <DataField("salvageauction_num")>
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
        Protected m_SalvageAuctionNum As Byte
        ''' <summary>
        ''' This field and the next two are Private, unlike the Protected fields around them, so a
        ''' subclass can reach them only through their properties.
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
        ''' With EmitDefaultValue False, these dates are written only when OnSerializingMethod has
        ''' not set them to nothing.
        ''' </summary>
        <DataField("sent_date")>
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)>
        Protected m_SentDate As InsDateTime
        <DataField("received_date")>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime
        ''' <summary>
        ''' Starting at String.Empty means a new object's getter returns "" rather than Nothing. The
        ''' serialization callbacks keep that true for the string fields after each round trip.
        ''' </summary>
        <DataField("export_xml")>
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
        Protected m_ExportXML As String = String.Empty
        <DataField("import_xml")>
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
        Protected m_ImportXML As String = String.Empty
        <DataField("error_code")>
        <DataMember(Name:="ErrorCode", EmitDefaultValue:=False)>
        Protected m_ErrorCode As String = String.Empty
        <DataField("error_dscr")>
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Protected m_ErrorDescription As String = String.Empty

        Public Property IAATransmissionId As IdValue
            Get
                ' The getter never returns Nothing. It stores a new IdValue straight into the
                ' field, without going through SetFieldValue.
                If (m_IAATransmissionId Is Nothing) Then
                    m_IAATransmissionId = New IdValue()
                End If
                Return m_IAATransmissionId
            End Get
            Set(value As IdValue)
                ' Every setter here makes the same SetFieldValue call, passing the field by
                ' reference, the public property name and True.
                SetFieldValue(Of IdValue)(m_IAATransmissionId, value, "IAATransmissionId", True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Values from 0 to 255 only; see the field.
        ''' </summary>
        Public Property SalvageAuctionNum As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(value As Byte)
                SetFieldValue(Of Byte)(m_SalvageAuctionNum, value, "SalvageAuctionNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property SentDate As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property ExportXML As String
            Get
                Return m_ExportXML
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExportXML, value, "ExportXML", True)
            End Set
        End Property

        Public Property ImportXML As String
            Get
                Return m_ImportXML
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ImportXML, value, "ImportXML", True)
            End Set
        End Property

        Public Property ErrorCode As String
            Get
                Return m_ErrorCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ErrorCode, value, "ErrorCode", True)
            End Set
        End Property

        Public Property ErrorDescription As String
            Get
                Return m_ErrorDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ErrorDescription, value, "ErrorDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before serialization. With EmitDefaultValue False, a Nothing string is the
        ''' default and is left out of the output. Setting blank strings to Nothing therefore drops
        ''' them from the stream. For example, an ErrorCode of "   " becomes Nothing and no
        ''' ErrorCode element is written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(Me.m_ExportXML)) Then
                Me.m_ExportXML = Nothing
            End If
            If (String.IsNullOrWhiteSpace(Me.m_ImportXML)) Then
                Me.m_ImportXML = Nothing
            End If
            If (String.IsNullOrWhiteSpace(Me.m_ErrorCode)) Then
                Me.m_ErrorCode = Nothing
            End If
            If (String.IsNullOrWhiteSpace(Me.m_ErrorDescription)) Then
                Me.m_ErrorDescription = Nothing
            End If
            ' Empty dates get the same treatment: SetToNothing, so they are not written as a real
            ' value.
            If (Me.m_SentDate.IsEmpty()) Then
                Me.m_SentDate.SetToNothing()
            End If
            If (Me.m_ReceivedDate.IsEmpty()) Then
                Me.m_ReceivedDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs right after serialization. It restores the in-memory defaults so callers never see
        ''' Nothing. A whitespace-only value is not restored as it was: "   " comes back as "", not
        ''' as the original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (Me.m_ExportXML Is Nothing) Then
                Me.m_ExportXML = String.Empty
            End If
            If (Me.m_ImportXML Is Nothing) Then
                Me.m_ImportXML = String.Empty
            End If
            If (Me.m_ErrorCode Is Nothing) Then
                Me.m_ErrorCode = String.Empty
            End If
            If (Me.m_ErrorDescription Is Nothing) Then
                Me.m_ErrorDescription = String.Empty
            End If
            ' Reverses the SetToNothing done in OnSerializingMethod. A date that was empty before
            ' serialization is empty again afterwards.
            If (Me.m_SentDate.IsNothing()) Then
                Me.m_SentDate.SetToEmpty()
            End If
            If (Me.m_ReceivedDate.IsNothing()) Then
                Me.m_ReceivedDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Runs after deserialization. A member left out of the stream, such as a blank string
        ''' dropped by OnSerializingMethod, leaves its field Nothing, because field initializers do
        ''' not run on this path. This restores the same String.Empty and empty-date defaults that
        ''' OnSerializedMethod restores.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (Me.m_ExportXML Is Nothing) Then
                Me.m_ExportXML = String.Empty
            End If
            If (Me.m_ImportXML Is Nothing) Then
                Me.m_ImportXML = String.Empty
            End If
            If (Me.m_ErrorCode Is Nothing) Then
                Me.m_ErrorCode = String.Empty
            End If
            If (Me.m_ErrorDescription Is Nothing) Then
                Me.m_ErrorDescription = String.Empty
            End If
            ' A date that was left out of the stream, or read as nothing, becomes empty again.
            ' Code that checks IsEmpty then treats sent and received dates the same after a round
            ' trip.
            If (Me.m_SentDate.IsNothing()) Then
                Me.m_SentDate.SetToEmpty()
            End If
            If (Me.m_ReceivedDate.IsNothing()) Then
                Me.m_ReceivedDate.SetToEmpty()
            End If
        End Sub

    End Class

End Namespace
