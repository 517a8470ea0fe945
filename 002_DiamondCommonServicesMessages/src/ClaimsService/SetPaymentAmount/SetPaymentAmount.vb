' Defines the SetPaymentAmount message pair, in which the request and the response each carry one
' TransactionData object, so the reply has the same shape as the request. Both data classes
' register Transaction as a known type, which lets the serializer write and read a Transaction
' instance found in that object graph. The response's serialization hooks hold no statements.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.SetPaymentAmount

#Region "Request Data"

    <DataContract()>
    <KnownType(GetType(Objects.Claims.Transaction.Transaction))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Nothing is omitted from the message and reads back as Nothing on the receiving side.
        ''' </summary>
        <DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
        Private m_TransactionData As TransactionData

        Public Property TransactionData As TransactionData
            Get
                Return Me.m_TransactionData
            End Get
            Set(ByVal value As TransactionData)
                Me.m_TransactionData = value
            End Set
        End Property

    End Class

#End Region

#Region "Response Data"

    <DataContract()>
    <KnownType(GetType(Objects.Claims.Transaction.Transaction))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
        Private m_TransactionData As TransactionData

        Public Property TransactionData As TransactionData
            Get
                Return Me.m_TransactionData
            End Get
            Set(ByVal value As TransactionData)
                Me.m_TransactionData = value
            End Set
        End Property


        ''' <summary>
        ''' Called just before writing; since it does nothing, TransactionData is written exactly as
        ''' set.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub


    End Class

#End Region

#Region "Request and Response"

    ''' <summary>
    ''' The wrapper name sets the outer element of the message body, so it must match what the other
    ''' side expects.
    ''' </summary>
    <MessageContract(WrapperName:="SetPaymentAmount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SetPaymentAmount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
