' Defines the messages for NewTEffDateWillResultInVersionChange. The request carries a policy id,
' an image number and a candidate transaction effective date. The response returns a single
' Success flag. The properties only store and return values, and members left at their defaults
' are dropped from the message.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects

Namespace TransactionService.NewTEffDateWillResultInVersionChange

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
        ''' A date that was never set stays Date.MinValue and is not written, so the receiver reads
        ''' Date.MinValue.
        ''' </summary>
        <DataMemberAttribute(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> Private m_TransactionEffectiveDate As Date
        Public Property TransactionEffectiveDate() As Date
            Get
                Return Me.m_TransactionEffectiveDate
            End Get
            Set(value As Date)
                Me.m_TransactionEffectiveDate = value
            End Set
        End Property

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only True is written out, because False is the default and is omitted.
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


    End Class

    <MessageContract(WrapperName:="NewTEffDateWillResultInVersionChange.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        'for generating doc
    End Class

    <MessageContract(WrapperName:="NewTEffDateWillResultInVersionChange.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        'for generating doc
    End Class

End Namespace
