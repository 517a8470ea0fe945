' Messages that send one SystemEmail ServerListItem and return a Boolean Result. No hooks or lazy
' creation are used, so an unset server arrives as Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.DoesServerExist

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Left out of the message when Nothing.
    ''' </summary>
    <DataMember(Name:="Server", EmitDefaultValue:=False)>
    Private m_Server As Objects.SystemEmail.ServerListItem = Nothing

#End Region

#Region " Property Routines "

    Public Property Server() As Objects.SystemEmail.ServerListItem
        Get
            Return m_Server
        End Get
        Set(ByVal Value As Objects.SystemEmail.ServerListItem)
            m_Server = Value
        End Set
    End Property

#End Region


End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Assigning Nothing to a Boolean stores False, and False is never written, so a missing
    ''' element and a negative answer both read as False.
    ''' </summary>
    <DataMember(Name:="Result", EmitDefaultValue:=False)>
    Private m_Result As Boolean = Nothing

#End Region

#Region " Property Routines "

    Public Property Result() As Boolean
        Get
            Return m_Result
        End Get
        Set(ByVal Value As Boolean)
            m_Result = Value
        End Set
    End Property

#End Region


End Class

<MessageContract(WrapperName:="DoesServerExist.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Methods "

#End Region

End Class

<MessageContract(WrapperName:="DoesServerExist.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Methods "

#End Region


End Class

End Namespace
