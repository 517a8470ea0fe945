' Request payload for saving the payor on a billing account: the account Id, the current BillTo
' value and a BillingAddressee object, all serialized from private fields.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing
Imports Diamond.Common.Objects.Policy

Namespace BillingService.SaveBillingAccountPayor
    <DataContract(), KnownType(GetType(BillingAddressee))>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Int32
        ''' <summary>
        ''' The BillTo enum is omitted when it holds its zero value and reads back as that same zero
        ''' value when the element is absent.
        ''' </summary>
        <DataMember(Name:="CurrentBillToId", EmitDefaultValue:=False)> Private m_CurrentBillToId As BillTo
        ''' <summary>
        ''' The class-level KnownType registers BillingAddressee with the serializer; when this
        ''' field is Nothing, it is left out of the message.
        ''' </summary>
        <DataMember(Name:="BillingAddressee", EmitDefaultValue:=False)> Private m_BillingAddressee As BillingAddressee

        Public Property BillingAccountId As Int32
            Get
                Return m_BillingAccountId
            End Get

            Set(value As Int32)
                m_BillingAccountId = Value
            End Set

        End Property

        Public Property CurrentBillToId As BillTo
            Get
                Return m_CurrentBillToId
            End Get

            Set(ByVal value As BillTo)
                m_CurrentBillToId = Value
            End Set

        End Property

        Public Property BillingAddressee As BillingAddressee
            Get
                Return m_BillingAddressee
            End Get

            Set(ByVal value As BillingAddressee)
                m_BillingAddressee = Value
            End Set

        End Property

    End Class
End Namespace
