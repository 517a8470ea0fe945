' Defines the messages for ShouldAskToAllowImageToBeDeleted. The request names a policy image by
' policy id and image number, and adds a transaction type id. The response returns Success and a
' DiamondValidation. Each member is a plain field-backed property, and members at their default
' value are omitted from the message.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects

Namespace TransactionService.ShouldAskToAllowImageToBeDeleted

    'For generating documentation
    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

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

        ''' <summary>
        ''' A transaction type id of 0 is not written, and the receiver reads 0, the same as when it
        ''' was never set.
        ''' </summary>
        <DataMemberAttribute(Name:="TransTypeId", EmitDefaultValue:=False)> Private m_TransTypeId As Integer
        Public Property TransTypeId() As Integer
            Get
                Return Me.m_TransTypeId
            End Get
            Set(value As Integer)
                Me.m_TransTypeId = value
            End Set
        End Property

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' This can be Nothing, because the getter does not create an instance. Nothing is omitted
        ''' from the message.
        ''' </summary>
        <DataMemberAttribute(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As DiamondValidation
        Public Property DiamondValidation() As DiamondValidation
            Get
                Return Me.m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                Me.m_DiamondValidation = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ShouldAskToAllowImageToBeDeleted.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="ShouldAskToAllowImageToBeDeleted.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
