' Request payload for saving a bill payor keyed by an additional interest number instead of a
' billing account Id. It carries two BillTo enum values, CurrentBillToId and BillToId, and a
' BillingAddressee object, all serialized from private fields.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing
Imports Diamond.Common.Objects.Policy

Namespace BillingService.SaveNonAccountBillPayor
    <DataContract(), KnownType(GetType(BillingAddressee))>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' An AdditionalInterestNum of 0 is omitted and reads back as 0, in the same way as the
        ''' enum members at their zero value.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestNum", EmitDefaultValue:=False)> Private m_AdditionalInterestNum As Int32
        <DataMember(Name:="CurrentBillToId", EmitDefaultValue:=False)> Private m_CurrentBillToId As BillTo
        ''' <summary>
        ''' Both BillTo members share one enum type and are told apart on the wire only by their
        ''' Name values, so renaming either Name breaks readers that expect the old element.
        ''' </summary>
        <DataMember(Name:="BillToId", EmitDefaultValue:=False)> Private m_BillToId As BillTo
        <DataMember(Name:="BillingAddressee", EmitDefaultValue:=False)> Private m_BillingAddressee As BillingAddressee

        Public Property AdditionalInterestNum As Int32
            Get
                Return m_AdditionalInterestNum
            End Get

            Set(value As Int32)
                m_AdditionalInterestNum = Value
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

        Public Property BillToId As BillTo
            Get
                Return m_BillToId
            End Get

            Set(ByVal value As BillTo)
                m_BillToId = Value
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
