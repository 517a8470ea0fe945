' Holds one coded message linked to a transmission record through TransUnionTransmissionId, with a
' code, a description and a message identifier. It follows the same pattern as the imported-driver
' class above but inherits InsTableObject. Setters go through the inherited SetFieldValue, and
' IdValue getters create an empty IdValue on first read. Three serialization callbacks turn blank
' strings into Nothing for a write and back into String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataLoader("Connection_Company", "TransUnionTransmissionRVPMessage"), _
    DataTable("Connection_Company", "TransUnionTransmissionRVPMessage", "transuniontransmissionrvpmessage_id", New String() {"transuniontransmissionrvpmessage_id"})> _
    Public Class TransUnionTransmissionRVPMessage
        Inherits InsTableObject

#Region " Class Member Declarations "
        <DataField("transuniontransmissionrvpmessage_id"), DataMember(Name:="TransUnionTransmissionRVPMessageId", EmitDefaultValue:=False)> _
        Protected m_TransUnionTransmissionRVPMessageId As IdValue
        <DataField("transuniontransmission_id"), DataMember(Name:="TransUnionTransmissionId", EmitDefaultValue:=False)> _
        Protected m_TransUnionTransmissionId As IdValue
        <DataField("code"), DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Protected m_Code As String = String.Empty
        ''' <summary>
        ''' The property is named Description while the column is dscr; the DataField name maps
        ''' storage and the DataMember name maps the serialized form, so each must stay as it is.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty
        <DataField("message_identifier"), DataMember(Name:="MessageIdentifier", EmitDefaultValue:=False)> _
        Protected m_MessageIdentifier As String = String.Empty
#End Region

#Region " Class Property Declarations "
        Public Property TransUnionTransmissionRVPMessageId() As IdValue
            Get
                ' Creates an IdValue on first read so callers never see Nothing; the field is set
                ' directly, not through SetFieldValue.
                If m_TransUnionTransmissionRVPMessageId Is Nothing Then m_TransUnionTransmissionRVPMessageId = New IdValue
                Return m_TransUnionTransmissionRVPMessageId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_TransUnionTransmissionRVPMessageId, value, "TransUnionTransmissionRVPMessageId")
            End Set
        End Property

        Public Property TransUnionTransmissionId() As IdValue
            Get
                If m_TransUnionTransmissionId Is Nothing Then m_TransUnionTransmissionId = New IdValue
                Return m_TransUnionTransmissionId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_TransUnionTransmissionId, value, "TransUnionTransmissionId")
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Code, value, "Code")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

        Public Property MessageIdentifier() As String
            Get
                Return m_MessageIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_MessageIdentifier, value, "MessageIdentifier")
            End Set
        End Property
#End Region

#Region " DataContract Serialization Methods "

        ''' <summary>
        ''' Code, Description and MessageIdentifier that are null, empty or whitespace-only become
        ''' Nothing so EmitDefaultValue=False leaves them out; a Code of " " is omitted and reads
        ''' back as String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Code) Then
                Me.m_Code = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_MessageIdentifier) Then
                Me.m_MessageIdentifier = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after the write, so the live object holds no Nothing strings.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Code Is Nothing Then
                Me.m_Code = String.Empty
            End If

            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_MessageIdentifier Is Nothing Then
                Me.m_MessageIdentifier = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members absent from the payload arrive as Nothing because the serializer skips field
        ''' initializers; this sets them to String.Empty, matching the state after
        ''' OnSerializedMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Code Is Nothing Then
                Me.m_Code = String.Empty
            End If

            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_MessageIdentifier Is Nothing Then
                Me.m_MessageIdentifier = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
