' Defines the request and response messages for the DoesPolicyImageStillExist call. The request
' identifies a policy image by policy id, image number, image id and status code. The response
' returns a Success flag and a status code id. Each member is a plain field-backed property with
' no checks, so any combination of ids can be sent.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects

Namespace TransactionService.DoesPolicyImageStillExist

    'For generating documentation
    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because EmitDefaultValue:=False omits 0, an id left at 0 is simply absent from the
        ''' message and arrives as 0 again.
        ''' </summary>
        <DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        <DataMemberAttribute(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        <DataMemberAttribute(Name:="PolicyImageId", EmitDefaultValue:=False)> Private m_PolicyImageId As Integer
        Public Property PolicyImageId() As Integer
            Get
                Return Me.m_PolicyImageId
            End Get
            Set(value As Integer)
                Me.m_PolicyImageId = value
            End Set
        End Property

        ''' <summary>
        ''' The request and the response both carry a member named PolicyStatusCodeId, but each is a
        ''' separate field in its own class.
        ''' </summary>
        <DataMemberAttribute(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> Private m_PolicyStatusCodeId As Integer
        Public Property PolicyStatusCodeId() As Integer
            Get
                Return Me.m_PolicyStatusCodeId
            End Get
            Set(value As Integer)
                Me.m_PolicyStatusCodeId = value
            End Set
        End Property

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not written out, and the receiver sees False because that is the
        ''' Boolean default.
        ''' </summary>
        <DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        <DataMemberAttribute(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> Private m_PolicyStatusCodeId As Integer
        Public Property PolicyStatusCodeId() As Integer
            Get
                Return Me.m_PolicyStatusCodeId
            End Get
            Set(value As Integer)
                Me.m_PolicyStatusCodeId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' WrapperName fixes the message wrapper name used on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="DoesPolicyImageStillExist.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        'for generating doc
    End Class

    <MessageContract(WrapperName:="DoesPolicyImageStillExist.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        'for generating doc
    End Class

End Namespace
