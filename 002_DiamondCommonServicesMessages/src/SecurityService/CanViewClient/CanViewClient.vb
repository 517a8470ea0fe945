' Defines the messages for the CanViewClient operation. RequestData pairs a user id with a client
' id, and ResponseData returns a single Boolean. Request and Response bind those bodies through
' the generic base classes and give each message a wrapper element name of its own.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.CanViewClient

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Neither id is written when it is 0, and a missing id deserializes as 0.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer
    Public Property UsersId() As Integer
        Get
            Return Me.m_UsersId
        End Get
        Set(value As Integer)
            Me.m_UsersId = value
        End Set
    End Property

    ''' <summary>
    ''' ClientId is handled independently of UsersId, so a request may carry either one, both or
    ''' neither.
    ''' </summary>
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
    Private m_ClientId As Integer
    Public Property ClientId() As Integer
        Get
            Return Me.m_ClientId
        End Get
        Set(value As Integer)
            Me.m_ClientId = value
        End Set
    End Property
End Class

#End Region

#Region "Response Message"

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Success False is omitted from the response and read back as False, so an explicit False and
    ''' an omitted member look the same to the receiver.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    Public Property Success() As Boolean
        Get
            Return Me.m_Success
        End Get
        Set(value As Boolean)
            Me.m_Success = value
        End Set
    End Property
End Class

#End Region

#Region "Message Contract"

<MessageContract(WrapperName:="CanViewClient.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

''' <summary>
''' The wrapper name pairs this response with the CanViewClient.Request wrapper above.
''' </summary>
<MessageContract(WrapperName:="CanViewClient.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
