' Request payload for creating a billing account: one TransactionData object, written by the
' serializer from the private field under the member name TransactionData.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace BillingService.CreateBillingAccount
    <DataContract(), KnownType(GetType(TransactionData))>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing value is left out of the message, and the
        ''' receiving side then reads Nothing.
        ''' </summary>
        <DataMember(Name:="TransactionData", EmitDefaultValue:=False)> Private m_TransactionData As TransactionData

        Public Property TransactionData As TransactionData
            Get
                Return m_TransactionData
            End Get

            Set(ByVal value As TransactionData)
                m_TransactionData = value
            End Set

        End Property

    End Class
End Namespace
