' Defines the messages for IsNewExpDateValid. The request carries a policy id, an image number and
' a proposed transaction expiration date, along with a DiamondValidation object under the name
' Errors. The response carries a single Success flag. None of the properties validate or default
' their values.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects

Namespace TransactionService.IsNewExpDateValid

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
        ''' An unset date is Date.MinValue, and EmitDefaultValue:=False leaves it out of the
        ''' message.
        ''' </summary>
        <DataMemberAttribute(Name:="TransactionExpirationDate", EmitDefaultValue:=False)> Private m_TransactionExpirationDate As Date
        Public Property TransactionExpirationDate() As Date
            Get
                Return Me.m_TransactionExpirationDate
            End Get
            Set(value As Date)
                Me.m_TransactionExpirationDate = value
            End Set
        End Property

        ''' <summary>
        ''' This DiamondValidation travels in the request. It can be Nothing, in which case it is
        ''' omitted, and the getter does not create one on demand.
        ''' </summary>
        <DataMemberAttribute(Name:="Errors", EmitDefaultValue:=False)> Private m_Errors As DiamondValidation
        Public Property Errors() As DiamondValidation
            Get
                Return Me.m_Errors
            End Get
            Set(value As DiamondValidation)
                Me.m_Errors = value
            End Set
        End Property

    End Class

    'For generating documentation
    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted on the wire and read back as False.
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

    <MessageContract(WrapperName:="IsNewExpDateValid.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="IsNewExpDateValid.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
