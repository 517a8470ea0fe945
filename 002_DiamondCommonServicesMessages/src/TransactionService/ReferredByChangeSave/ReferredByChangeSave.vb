' Defines the messages for ReferredByChangeSave. A policy Image goes out in the request, and the
' response returns an Image together with Success and a DiamondValidation. The response's
' validation property creates an empty DiamondValidation whenever its field is Nothing, so callers
' always get an object to inspect.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects

Namespace TransactionService.ReferredByChangeSave

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' This Image is the only input. It is Nothing until it is set, and Nothing is omitted from
        ''' the message.
        ''' </summary>
        <DataMemberAttribute(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Image
        Public Property PolicyImage() As Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(value As Image)
                Me.m_PolicyImage = value
            End Set
        End Property

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' The response has its own Image field, separate from the request's. It is Nothing unless
        ''' it is filled in.
        ''' </summary>
        <DataMemberAttribute(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Image
        Public Property PolicyImage() As Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(value As Image)
                Me.m_PolicyImage = value
            End Set
        End Property

        <DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        <DataMemberAttribute(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As DiamondValidation
        Public Property DiamondValidation() As DiamondValidation
            Get
                ' Creates the object on first read, including after deserializing a message with
                ' no DiamondValidation member, so the getter never returns Nothing.
                If m_DiamondValidation Is Nothing Then
                    m_DiamondValidation = New DiamondValidation()
                End If
                Return Me.m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                ' After the assignment that follows, the field holds exactly the value passed in.
                ' Setting Nothing is allowed, and the next read then creates a new empty
                ' DiamondValidation.
                If m_DiamondValidation Is Nothing Then
                    m_DiamondValidation = New DiamondValidation()
                End If
                m_DiamondValidation = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ReferredByChangeSave.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        'for generating doc
    End Class

    <MessageContract(WrapperName:="ReferredByChangeSave.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        'for generating doc
    End Class

End Namespace
