Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.SetSystemDate

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"

    ''' <summary>
    ''' The new system date.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="SystemDate", EmitDefaultValue:=False)> _
    Private m_SystemDate As Date

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' The new system date.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SystemDate() As Date
        Get
            ' A SystemDate left at Date.MinValue is not sent and the receiver gets Date.MinValue
            ' from the default, so a request built without setting a date still arrives with that
            ' date value.
            Return (m_SystemDate)
        End Get
        Set(ByVal value As Date)
            m_SystemDate = value
        End Set
    End Property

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

#End Region

#Region "Class Properties"

#End Region

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="SetSystemDate.Request")> _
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
<MessageContract(WrapperName:="SetSystemDate.Response")> _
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
