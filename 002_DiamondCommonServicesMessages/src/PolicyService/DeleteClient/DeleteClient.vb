' Defines the DeleteClient message pair: the request carries a client id and the response a
' success flag, each wrapped in a message contract over the shared request and response bases.
' Only the private fields marked as data members are serialized, so the public properties are
' plain accessors over them.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.DeleteClient

    <DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region "Properties"

        ''' <summary>
        ''' With EmitDefaultValue False an id of 0 is left out of the message and read back as 0, so
        ''' the receiver cannot tell 0 from an unset id.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer

        Public Property ClientId() As Integer
            Get
                Return m_ClientId
            End Get

            Set(value As Integer)
                m_ClientId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
		Inherits ResponseDataBase

#Region "Properties"
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get

            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The wrapper name becomes the element around the message body, so client and service must
    ''' agree on it.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteClient.Request")>
    Public Class Request
        Inherits Common.Services.Messages.RequestBase(Of RequestData)

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region
    End Class

    <MessageContract(WrapperName:="DeleteClient.Response")>
    Public Class Response
        Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"

        Public Sub New()
        End Sub

#End Region

    End Class

End Namespace
