' Response message for polling the scheduler, carrying one text ProcessMessage in a body wrapped
' as Poll.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SchedulerService.Poll

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    ''' <summary>
    ''' The empty-string start value is still sent, since only Nothing counts as the string default.
    ''' A deserialized response without the element holds Nothing, because initializers are not run.
    ''' </summary>
    <DataMember(Name:="ProcessMessage", EmitDefaultValue:=False)>
    Private m_ProcessMessage As String = String.Empty

#End Region

#Region " Property Routines "

    Public Property ProcessMessage() As String
        Get
            Return m_ProcessMessage
        End Get
        Set(ByVal Value As String)
            m_ProcessMessage = Value
        End Set
    End Property

#End Region


End Class

<MessageContract(WrapperName:="Poll.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Methods "

#End Region


End Class

End Namespace
