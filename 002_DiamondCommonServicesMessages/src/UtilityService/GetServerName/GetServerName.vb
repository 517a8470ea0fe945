Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.GetServerName

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"

#End Region

#Region "Class Properties"

#End Region

End Class

#End Region

#Region "Response Data"

''' <summary>
''' Specific data to this response. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks>Add any KnownType attributes (if necessary) here.</remarks>
<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Class Data"

    ''' <summary>
    ''' Name of the server.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="ServerName", EmitDefaultValue:=False)> _
    Private m_ServerName As String

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Name of the server.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ServerName() As String
        Get
            ' After deserialization this is never Nothing: a name that was Nothing, empty or
            ' whitespace is dropped from the message and reset to String.Empty by
            ' OnDeserializedMethod.
            Return (m_ServerName)
        End Get
        Set(ByVal value As String)
            ' A whitespace name such as "  " set here is replaced by String.Empty once serialized,
            ' so sending the object changes the sender's copy too; a Nothing name also becomes
            ' String.Empty.
            m_ServerName = value
        End Set
    End Property

#End Region

#Region "DataContract Methods"

    ''' <summary>
    ''' Code for serialization start should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        'Process the null strings.
        If String.IsNullOrWhiteSpace(m_ServerName) Then m_ServerName = Nothing
    End Sub

    ''' <summary>
    ''' Code for serialization completion should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        'Restore the strings set to nothing in OnSerializingMethod
        If m_ServerName Is Nothing Then m_ServerName = String.Empty
    End Sub

    ''' <summary>
    ''' Code for post deserialization should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        'Reset strings
        If m_ServerName Is Nothing Then m_ServerName = String.Empty
    End Sub

#End Region

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="GetServerName.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region

#Region "Response"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="GetServerName.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region
End Namespace
