Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.GetSystemTime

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
    ''' The current time of the server (in UTC).
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="SystemTime", EmitDefaultValue:=False)> _
    Private m_SystemTime As TimeSpan

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' The current time of the server (in UTC).
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SystemTime() As TimeSpan
        Get
            ' A TimeSpan of zero is not sent and reads back as zero, so exactly midnight and an
            ' unset value look the same. As a TimeSpan it carries no date part.
            Return (m_SystemTime)
        End Get
        Set(ByVal value As TimeSpan)
            m_SystemTime = value
        End Set
    End Property

#End Region

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="GetSystemTime.Request")> _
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
<MessageContract(WrapperName:="GetSystemTime.Response")> _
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
