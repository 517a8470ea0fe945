' Defines the messages for IsTransactionOutOfSequence. The request names a policy by id and image
' number, and the response returns one Boolean named Result. All members are plain field-backed
' properties.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects

Namespace TransactionService.IsTransactionOutOfSequence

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

        ''' <summary>
        ''' This contract uses the member name PolicyImageNumber, where sibling contracts use
        ''' PolicyImageNum, so clients must use this exact name.
        ''' </summary>
        <DataMemberAttribute(Name:="PolicyImageNumber", EmitDefaultValue:=False)> Private m_PolicyImageNumber As Integer
        Public Property PolicyImageNumber() As Integer
            Get
                Return Me.m_PolicyImageNumber
            End Get
            Set(value As Integer)
                Me.m_PolicyImageNumber = value
            End Set
        End Property

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not serialized, so the receiver gets the Boolean default of False.
        ''' </summary>
        <DataMemberAttribute(Name:="Result", EmitDefaultValue:=False)> Private m_Result As Boolean
        Public Property Result() As Boolean
            Get
                Return Me.m_Result
            End Get
            Set(value As Boolean)
                Me.m_Result = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="IsTransactionOutOfSequence.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="IsTransactionOutOfSequence.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
