' Defines the messages for an appraisal event. The request carries a payload string, import XML
' and flags for an authentication failure and an invalid request, and the response returns a
' receive-file result string. Each string field follows the same cycle: the constructor starts it
' as an empty string, OnSerializing turns blank text into Nothing so it is left off the wire,
' OnSerialized restores an empty string on the sender, and OnDeserialized replaces a missing value
' with an empty string on the receiver. Outside serialization the string properties therefore read
' as "" rather than Nothing, unless a caller assigns Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.MitchellAppraisalEvent
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        '***********************************************************************
        '* Constructor
        '***********************************************************************
        Public Sub New()
            ' These starting values cover only objects built with New. Deserialized instances skip
            ' the constructor and rely on OnDeserializedMethod instead.
            m_Payload = String.Empty
            m_ImportXML = String.Empty
        End Sub

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="Payload", EmitDefaultValue:=False)>
        Private m_Payload As String

        Public Property Payload() As String
            Get
                Return m_Payload
            End Get
            Set(ByVal value As String)
                m_Payload = value
            End Set
        End Property

        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
        Private m_ImportXML As String

        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set(ByVal value As String)
                m_ImportXML = value
            End Set
        End Property

        <DataMember(Name:="AuthenticationFailure", EmitDefaultValue:=False)>
        Private m_AuthenticationFailure As Boolean

        ''' <summary>
        ''' False is not written, so a true flag is the only value that travels.
        ''' </summary>
        Public Property AuthenticationFailure() As Boolean
            Get
                Return m_AuthenticationFailure
            End Get
            Set(ByVal value As Boolean)
                m_AuthenticationFailure = value
            End Set
        End Property

        <DataMember(Name:="InvalidRequest", EmitDefaultValue:=False)>
        Private m_InvalidRequest As Boolean

        ''' <summary>
        ''' The same default rule as AuthenticationFailure applies: absent reads as false on the
        ''' receiver.
        ''' </summary>
        Public Property InvalidRequest() As Boolean
            Get
                Return m_InvalidRequest
            End Get
            Set(ByVal value As Boolean)
                m_InvalidRequest = value
            End Set
        End Property

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank text is sent as no element at all; for example, a payload of "  " becomes
            ' Nothing here and is omitted.
            If String.IsNullOrWhiteSpace(m_Payload) Then
                m_Payload = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ImportXML) Then
                m_ImportXML = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after writing, so the sender's object ends with "" rather than Nothing.
            ' Whitespace-only text is not restored, so "  " becomes "".
            If m_Payload Is Nothing Then
                m_Payload = String.Empty
            End If

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A missing Payload or ImportXML element leaves the field Nothing, so both are set to
            ' "" to keep the getters from returning Nothing.
            If m_Payload Is Nothing Then
                m_Payload = String.Empty
            End If

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        '***********************************************************************
        '* Constructor
        '***********************************************************************
        Public Sub New()
            ' This covers only objects built with New; a received response relies on
            ' OnDeserializedMethod for the same empty-string start.
            m_ReceiveFileResult = String.Empty
        End Sub

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="ReceiveFileResult", EmitDefaultValue:=False)>
        Private m_ReceiveFileResult As String

        Public Property ReceiveFileResult() As String
            Get
                Return m_ReceiveFileResult
            End Get
            Set(ByVal value As String)
                m_ReceiveFileResult = value
            End Set
        End Property

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank result is left out of the message, and OnSerialized and OnDeserialized put
            ' "" back on each side.
            If String.IsNullOrWhiteSpace(m_ReceiveFileResult) Then
                m_ReceiveFileResult = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ReceiveFileResult Is Nothing Then
                m_ReceiveFileResult = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ReceiveFileResult Is Nothing Then
                m_ReceiveFileResult = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This wraps RequestData under this operation's request wrapper name, and RequestBase supplies
    ''' the message body around it.
    ''' </summary>
    <MessageContract(WrapperName:="MitchellAppraisalEvent.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="MitchellAppraisalEvent.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
