' Request payload that names one billing account by its integer Id.
Imports System
Imports System.Runtime.Serialization

Namespace BillingService.DeleteBillingAccount
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' An Id of 0 is left out of the message and reads back as 0 on the receiving side.
        ''' </summary>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Int32

        Public Property BillingAccountId As Int32
            Get
                Return m_BillingAccountId
            End Get

            Set(value As Int32)
                m_BillingAccountId = Value
            End Set

        End Property

    End Class
End Namespace
