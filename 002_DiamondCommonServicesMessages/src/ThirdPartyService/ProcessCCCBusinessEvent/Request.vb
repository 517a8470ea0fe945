' Defines the request for processing a business event and its message. RequestData carries seven
' string fields (identifiers, event code and description, import and export XML, notes), an
' XmlElement of extension data and an event timestamp. Three serialization callbacks work around
' each send and each receive: blank strings are set to Nothing so they are omitted, then set back
' to String.Empty. On the receiving side, omitted strings become String.Empty, so strings left at
' their defaults read as String.Empty rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml

Namespace ThirdPartyService.ProcessCCCBusinessEvent

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All seven string fields start as String.Empty in code; deserialization skips these
        ''' initializers, which is why OnDeserializedMethod restores them.
        ''' </summary>
        <DataMember(Name:="LossReferenceID", EmitDefaultValue:=False)>
        Private m_LossReferenceID As String = String.Empty

        <DataMember(Name:="UniqueTransactionID", EmitDefaultValue:=False)>
        Private m_UniqueTransactionID As String = String.Empty

        <DataMember(Name:="EventCode", EmitDefaultValue:=False)>
        Private m_EventCode As String = String.Empty

        <DataMember(Name:="EventDescription", EmitDefaultValue:=False)>
        Private m_EventDescription As String = String.Empty

        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
        Private m_ImportXML As String = String.Empty

        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
        Private m_ExportXML As String = String.Empty

        <DataMember(Name:="EventNotes", EmitDefaultValue:=False)>
        Private m_EventNotes As String = String.Empty

        ''' <summary>
        ''' Carried as a raw XML element; Nothing is omitted, and it gets no blank-to-Nothing
        ''' handling in the callbacks.
        ''' </summary>
        <DataMember(Name:="EventExtensionData", EmitDefaultValue:=False)>
        Private m_EventExtensionData As XmlElement

        ''' <summary>
        ''' A value at DateTime's default of MinValue is omitted and reads back as MinValue, so an
        ''' unset time travels as an absent member.
        ''' </summary>
        <DataMember(Name:="EventDateTime", EmitDefaultValue:=False)>
        Private m_EventDateTime As DateTime

        Public Property LossReferenceID As String
            Get
                Return m_LossReferenceID
            End Get
            Set(value As String)
                m_LossReferenceID = value
            End Set
        End Property

        Public Property UniqueTransactionID As String
            Get
                Return m_UniqueTransactionID
            End Get
            Set(value As String)
                m_UniqueTransactionID = value
            End Set
        End Property

        Public Property EventCode As String
            Get
                Return m_EventCode
            End Get
            Set(value As String)
                m_EventCode = value
            End Set
        End Property

        Public Property EventDescription As String
            Get
                Return m_EventDescription
            End Get
            Set(value As String)
                m_EventDescription = value
            End Set
        End Property

        Public Property ImportXML As String
            Get
                Return m_ImportXML
            End Get
            Set(value As String)
                m_ImportXML = value
            End Set
        End Property

        Public Property ExportXML As String
            Get
                Return m_ExportXML
            End Get
            Set(value As String)
                m_ExportXML = value
            End Set
        End Property

        Public Property EventNotes As String
            Get
                Return m_EventNotes
            End Get
            Set(value As String)
                m_EventNotes = value
            End Set
        End Property

        Public Property EventExtensionData As XmlElement
            Get
                Return m_EventExtensionData
            End Get
            Set(value As XmlElement)
                m_EventExtensionData = value
            End Set
        End Property

        Public Property EventDateTime As DateTime
            Get
                Return m_EventDateTime
            End Get
            Set(value As DateTime)
                m_EventDateTime = value
            End Set
        End Property

        ''' <summary>
        ''' Runs right before writing. Each string that is Nothing, empty or whitespace-only is set
        ''' to Nothing so EmitDefaultValue drops it; for example, an EventNotes of "   " produces no
        ''' EventNotes element, while " x " is sent unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_LossReferenceID) Then
                m_LossReferenceID = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_UniqueTransactionID) Then
                m_UniqueTransactionID = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_EventCode) Then
                m_EventCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_EventDescription) Then
                m_EventDescription = Nothing
            End If


            ' The XML text fields follow the same rule, so a whitespace-only XML string is treated
            ' as absent.
            If String.IsNullOrWhiteSpace(m_ImportXML) Then
                m_ImportXML = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ExportXML) Then
                m_ExportXML = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_EventNotes) Then
                m_EventNotes = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs right after writing and turns each of the seven strings that is Nothing back into
        ''' String.Empty, so the sender's object is left without Nothing values; whitespace-only
        ''' input does not come back and ends as String.Empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LossReferenceID Is Nothing Then
                m_LossReferenceID = String.Empty
            End If
            If m_UniqueTransactionID Is Nothing Then
                m_UniqueTransactionID = String.Empty
            End If
            If m_EventCode Is Nothing Then
                m_EventCode = String.Empty
            End If

            If m_EventDescription Is Nothing Then
                m_EventDescription = String.Empty
            End If

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_ExportXML Is Nothing Then
                m_ExportXML = String.Empty
            End If

            If m_EventNotes Is Nothing Then
                m_EventNotes = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. A string member that was omitted leaves its field Nothing because
        ''' the constructor and initializers are skipped; each such field is replaced with
        ''' String.Empty here. For example, a message with only EventCode gives String.Empty for the
        ''' other six.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_LossReferenceID Is Nothing Then
                m_LossReferenceID = String.Empty
            End If
            If m_UniqueTransactionID Is Nothing Then
                m_UniqueTransactionID = String.Empty
            End If
            If m_EventCode Is Nothing Then
                m_EventCode = String.Empty
            End If

            If m_EventDescription Is Nothing Then
                m_EventDescription = String.Empty
            End If

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_ExportXML Is Nothing Then
                m_ExportXML = String.Empty
            End If

            If m_EventNotes Is Nothing Then
                m_EventNotes = String.Empty
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Wraps RequestData for the business event operation; like the other requests, it inherits
    ''' RequestBase.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessCCCBusinessEvent.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
