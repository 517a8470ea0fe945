' Represents one message in a process log, keyed by the log id together with a per-log message
' number, as listed in the DataTable attribute. The constructor overloads chain one into the next,
' each adding one value, so every path runs the parameterless constructor first and then assigns
' through the property setters rather than the fields. The message text uses the same
' blank-to-absent rule as the other records here: blank text is left out when written and read
' back as an empty string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.ErrorHandling
Imports Diamond.Common.Objects.Validation

Namespace Objects.Processes
<Serializable>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "GenericProcessLogMessage", "", {"genericprocesslog_id", "genericprocesslogmessage_num"})>
Public Class GenericProcessLogMessage
    Inherits InsTableObject
    <DataField("genericprocesslog_id")>
    <DataMember(Name:="GenericProcessLogId", EmitDefaultValue:=False)>
    Protected m_GenericProcessLogId As Integer

    ''' <summary>
    ''' The message number is an IdValue rather than an Integer, and the serialization callbacks
    ''' leave it untouched.
    ''' </summary>
    <DataField("genericprocesslogmessage_num")>
    <DataMember(Name:="GenericProcessLogMessageNumber", EmitDefaultValue:=False)>
    Protected m_GenericProcessLogMessageNumber As IdValue

    <DataField("message_type")>
    <DataMember(Name:="MessageType", EmitDefaultValue:=False)>
    Protected m_MessageType As ValidationItemType

    <DataField("message_text")>
    <DataMember(Name:="MessageText", EmitDefaultValue:=False)>
    Protected m_MessageText As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(genericProcessLogId As Integer)
        ' Chains to the parameterless constructor so base initialization is done before the id
        ' goes through its setter.
        MyClass.New()
        Me.GenericProcessLogId = genericProcessLogId
    End Sub

    Public Sub New(genericProcessLogId As Integer, messageType As ValidationItemType)
        MyClass.New(genericProcessLogId)
        Me.MessageType = messageType
    End Sub

    Public Sub New(genericProcessLogId As Integer, messageType As ValidationItemType, messageText As String)
        ' For example New(5, t, "x") runs New(), then sets GenericProcessLogId to 5, MessageType
        ' to t and MessageText to "x", in that order.
        MyClass.New(genericProcessLogId, messageType)
        Me.MessageText = messageText
    End Sub

    Public Property GenericProcessLogId As Integer
        Get
            Return m_GenericProcessLogId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(m_GenericProcessLogId, value, NameOf(GenericProcessLogId), True)
        End Set
    End Property

    Public Property GenericProcessLogMessageNumber As IdValue
        Get
            Return m_GenericProcessLogMessageNumber
        End Get
        Set(value As IdValue)
            Me.SetFieldValue(m_GenericProcessLogMessageNumber, value, NameOf(GenericProcessLogMessageNumber), True)
        End Set
    End Property

    Public Property MessageType As ValidationItemType
        Get
            Return m_MessageType
        End Get
        Set(value As ValidationItemType)
            Me.SetFieldValue(m_MessageType, value, NameOf(MessageType), True)
        End Set
    End Property

    Public Property MessageText As String
        Get
            Return m_MessageText
        End Get
        Set(value As String)
            Me.SetFieldValue(m_MessageText, value, NameOf(MessageText), True)
        End Set
    End Property

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Blank or whitespace-only text becomes null so EmitDefaultValue False omits it from the
        ' output.
        If String.IsNullOrWhiteSpace(m_MessageText) Then m_MessageText = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        ' Puts back an empty string after writing, so the live object never holds null text.
        If m_MessageText Is Nothing Then m_MessageText = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' Text absent from the incoming data deserializes as null and is normalized to empty here.
        If m_MessageText Is Nothing Then m_MessageText = String.Empty
    End Sub
End Class
End Namespace
