' Defines the messages for ReferredByChangeWillResultInVersionChange. The request sends a policy
' Image, and the response returns an Image, a Success flag and a DiamondValidation. Unlike in
' ReferredByChangeSave, every property here simply stores and returns its field.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects

Namespace TransactionService.ReferredByChangeWillResultInVersionChange

    'For generating documentation
    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The request carries only this Image. If it is Nothing, it is omitted from the message.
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

        ''' <summary>
        ''' There is no lazy creation here, so this returns Nothing unless the field was set or
        ''' deserialized. Callers must check for Nothing.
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

    <MessageContract(WrapperName:="ReferredByChangeWillResultInVersionChange.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        'for generating doc
    End Class

    <MessageContract(WrapperName:="ReferredByChangeWillResultInVersionChange.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        'for generating doc
    End Class

End Namespace
