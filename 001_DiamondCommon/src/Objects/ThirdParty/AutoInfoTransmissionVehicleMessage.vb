' Maps one row of the vehicle message table to a serializable object. Each protected field pairs a
' database column with a data-contract member name. Each public property reads its field directly
' and sends writes through the inherited SetFieldValue helper. The three serialization callbacks
' work as a set: blank text fields are set to Nothing just before writing, then put back to empty
' strings after writing and after reading, so outside serialization the string properties return
' empty strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Holds information for AutoInfo
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "AutoInfoTransmissionVehicleMessage", "autoinfotransmissionvehiclemessage_id", New String() {"autoinfotransmissionvehiclemessage_id"})>
    <DataLoader("Connection_Company", "AutoInfoTransmissionVehicleMessage")>
    <DataFieldMissing("detailstatuscode_id", "added_date")>
    Public Class AutoInfoTransmissionVehicleMessage
        Inherits InsObject

#Region "Field Declarations"

        ''' <summary>
        ''' The key column of the row, named both as the table's id column and as the only entry in
        ''' its key list; unlike the other ids it is held as an IdValue rather than an Integer.
        ''' </summary>
        <DataField("autoinfotransmissionvehiclemessage_id")>
        <DataMemberAttribute(Name:="AutoInfoTransmissionVehicleMessageId", EmitDefaultValue:=False)>
        Protected m_AutoInfoTransmissionVehicleMessageId As IdValue

        ''' <summary>
        ''' The message type and transmission ids are plain Integers, so 0 is their unset value;
        ''' with EmitDefaultValue False, a 0 is left out of serialized output and reads back as 0,
        ''' the Integer default.
        ''' </summary>
        <DataField("autoinfovehiclemessagetype_id")>
        <DataMemberAttribute(Name:="AutoInfoVehicleMessageTypeId", EmitDefaultValue:=False)>
        Protected m_AutoInfoVehicleMessageTypeId As Integer

        <DataField("autoinfotransmission_id")>
        <DataMemberAttribute(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)>
        Protected m_AutoInfoTransmissionId As Integer

        ''' <summary>
        ''' The wire name is lower-case "code" while the property is Code, so serialized data
        ''' carries the member as "code".
        ''' </summary>
        <DataField("message_code")>
        <DataMemberAttribute(Name:="code", EmitDefaultValue:=False)>
        Protected m_Code As String = String.Empty

        <DataField("message_dscr")>
        <DataMemberAttribute(Name:="Message", EmitDefaultValue:=False)>
        Protected m_Message As String = String.Empty

        <DataField("status_code")>
        <DataMemberAttribute(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As String = String.Empty

        <DataField("message_type")>
        <DataMemberAttribute(Name:="Type", EmitDefaultValue:=False)>
        Protected m_Type As String = String.Empty
#End Region

#Region "Properties"
        Public Property AutoInfoTransmissionVehicleMessageId As IdValue
            Get
                ' Creates an empty IdValue on first read when the field is Nothing, as it is for a
                ' new object or after reading input that omitted the member, so the getter never
                ' returns Nothing.
                If m_AutoInfoTransmissionVehicleMessageId Is Nothing Then m_AutoInfoTransmissionVehicleMessageId = New IdValue()
                Return m_AutoInfoTransmissionVehicleMessageId
            End Get
            Set(value As IdValue)
                ' Unlike the getter, the setter makes no Nothing check; whatever is passed is
                ' handed to SetFieldValue as it is.
                Me.SetFieldValue(Of IdValue)(m_AutoInfoTransmissionVehicleMessageId, value, "AutoInfoTransmissionVehicleMessageId", True)
            End Set
        End Property

        Public Property AutoInfoVehicleMessageTypeId As Integer
            Get
                Return m_AutoInfoVehicleMessageTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_AutoInfoVehicleMessageTypeId, value, "AutoInfoVehicleMessageTypeId", True)
            End Set
        End Property

        Public Property AutoInfoTransmissionId As Integer
            Get
                Return m_AutoInfoTransmissionId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_AutoInfoTransmissionId, value, "AutoInfoTransmissionId", True)
            End Set
        End Property

        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Code, value, "Code", True)
            End Set
        End Property

        Public Property Message As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Message, value, "Message", True)
            End Set
        End Property

        Public Property Status As String
            Get
                Return m_Status
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Status, value, "Status", True)
            End Set
        End Property

        ''' <summary>
        ''' Type is bracketed because it is a Visual Basic keyword; the property name and the wire
        ''' name both stay Type.
        ''' </summary>
        Public Property [Type] As String
            Get
                Return m_Type
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Type, value, "Type", True)
            End Set
        End Property
#End Region

#Region "Serialization Events"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only values count as blank too: a Code of "  " is written as Nothing, and
            ' OnSerializedMethod then sets it to an empty string, so the spaces are not kept on
            ' the object.
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_Message) Then m_Message = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after the write and undoes OnSerializingMethod, leaving the object with empty
            ' strings instead of Nothing once serialization is done.
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_Message Is Nothing Then m_Message = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The deserializer does not run constructors or field initializers, so a text member
            ' missing from the input leaves its field Nothing; these lines restore the
            ' empty-string default that a new object gets from its initializers.
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_Message Is Nothing Then m_Message = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
        End Sub
#End Region

    End Class
End Namespace
