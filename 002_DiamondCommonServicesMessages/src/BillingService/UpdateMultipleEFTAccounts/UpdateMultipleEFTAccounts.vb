' Defines the messages that update several EFT accounts in one call. The request carries a
' collection of `TransactionData` items, and the response carries only a `Success` flag. The
' collection getter creates an empty collection on demand, so readers never get Nothing. The
' serialization hooks are present but do nothing.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.UpdateMultipleEFTAccounts

    <DataContract()>
    <KnownType(GetType(Objects.Billing.TransactionData))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' When this field is Nothing it is left out of the message, and on the receiving side it
        ''' stays Nothing until the getter is first called.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TransactionDataCollection")>
        Private m_TransactionDataCollection As Objects.InsCollection(Of Objects.Billing.TransactionData)

        ''' <summary>
        ''' The getter creates the collection lazily, which covers both a new instance and a
        ''' deserialized message that had no collection. Either way, callers can add items or loop
        ''' over them without a null check.
        ''' </summary>
        Public Property TransactionDataCollection() As Objects.InsCollection(Of Objects.Billing.TransactionData)
            Get
                If m_TransactionDataCollection Is Nothing Then m_TransactionDataCollection = New Objects.InsCollection(Of Objects.Billing.TransactionData)
                Return m_TransactionDataCollection
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Billing.TransactionData))
                m_TransactionDataCollection = value
            End Set
        End Property

        ''' <summary>
        ''' All three hooks are empty, so they do not change any data before or after serialization.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="UpdateMultipleEFTAccounts.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateMultipleEFTAccounts.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
