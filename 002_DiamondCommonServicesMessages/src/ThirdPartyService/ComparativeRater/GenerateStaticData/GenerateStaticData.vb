' Defines the request and reply for a call whose request carries an integer LobId and an
' originator, and whose reply carries a Boolean Result plus StaticData and Messages strings.
' Request and Response wrap them in message contracts named GenerateStaticData_Request and
' GenerateStaticData_Response. Every member uses EmitDefaultValue:=False, so a default value (0,
' False or Nothing) is left out of the message and read back as that same default. The callbacks
' of each data class extend this to blank strings and fill missing strings with empty ones, so the
' three strings are not Nothing after a completed write or read.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ComparativeRater.GenerateStaticData
''' <summary>
'''  Request data.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region "Declarations"
    ''' <summary>
    ''' LobId 0 is the Integer default and is omitted, and the receiver reads 0 again, so an unset
    ''' LobId and an explicit 0 look the same.
    ''' </summary>
    <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
    Private m_LobId As Integer

    <DataMember(Name:="Originator", EmitDefaultValue:=False)> _
    Private m_Originator As String
#End Region

#Region "Properties"
    Public Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(value As Integer)
            m_LobId = value
        End Set
    End Property

    Public Property Originator() As String
        Get
            Return m_Originator
        End Get
        Set(value As String)
            m_Originator = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' Originator is cleared when blank before writing and reset to an empty string afterwards, the
    ''' same pattern the reply applies to its two strings.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Originator) Then
            m_Originator = Nothing
        End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Originator Is Nothing Then
            m_Originator = String.Empty
        End If
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Originator Is Nothing Then
            m_Originator = String.Empty
        End If
    End Sub
#End Region
End Class

''' <summary>
'''  Response data.
''' </summary>
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Declarations"
    ''' <summary>
    ''' Only True is written; an omitted Result element leaves the field False on the receiver.
    ''' </summary>
    <DataMember(Name:="Result", EmitDefaultValue:=False)> _
    Private m_Result As Boolean

    <DataMember(Name:="StaticData", EmitDefaultValue:=False)> _
    Private m_StaticData As String

    <DataMember(Name:="Messages", EmitDefaultValue:=False)> _
    Private m_Messages As String
#End Region

#Region "Properties"
    Public Property Result() As Boolean
        Get
            Return m_Result
        End Get
        Set(value As Boolean)
            m_Result = value
        End Set
    End Property

    Public Property StaticData() As String
        Get
            Return m_StaticData
        End Get
        Set(value As String)
            m_StaticData = value
        End Set
    End Property

    Public Property Messages() As String
        Get
            Return m_Messages
        End Get
        Set(value As String)
            m_Messages = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' The two strings are tested separately, and whitespace counts as blank. A StaticData holding
    ''' only a line break is sent as missing, while a non-blank Messages still goes out.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_StaticData) Then
            m_StaticData = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Messages) Then
            m_Messages = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs after a completed write, but a blank value is not restored, so a StaticData that held
    ''' only spaces stays an empty string from here on.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_StaticData Is Nothing Then
            m_StaticData = String.Empty
        End If
        If m_Messages Is Nothing Then
            m_Messages = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' An omitted StaticData or Messages element leaves Nothing after reading, which is replaced
    ''' here with an empty string.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_StaticData Is Nothing Then
            m_StaticData = String.Empty
        End If
        If m_Messages Is Nothing Then
            m_Messages = String.Empty
        End If
    End Sub
#End Region
End Class

''' <summary>
'''  Request
''' </summary>
<MessageContract(WrapperName:="GenerateStaticData_Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

''' <summary>
'''  Response
''' </summary>
<MessageContract(WrapperName:="GenerateStaticData_Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
