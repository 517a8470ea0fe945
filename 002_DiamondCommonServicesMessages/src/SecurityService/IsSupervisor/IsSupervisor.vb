' Declares the IsSupervisor operation's messages. The request names a user by UsersId, and the
' response returns whether that user is a supervisor. Each body is wrapped in its own named
' element.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.IsSupervisor
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A UsersId of 0 is omitted from the message and reads back as 0 on the receiving side.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer

        Public Property UsersId() As Integer
            Set(ByVal Value As Integer)
                m_UsersId = Value
            End Set
            Get
                Return m_UsersId
            End Get
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted and reads back as False, so an explicit False and an absent answer look
        ''' the same to the receiver.
        ''' </summary>
        <DataMember(Name:="UserIsSupervisor", EmitDefaultValue:=False)> _
        Private m_UserIsSupervisor As Boolean

        Public Property UserIsSupervisor() As Boolean
            Set(ByVal Value As Boolean)
                m_UserIsSupervisor = Value
            End Set
            Get
                Return m_UserIsSupervisor
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="IsSupervisor.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="IsSupervisor.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
