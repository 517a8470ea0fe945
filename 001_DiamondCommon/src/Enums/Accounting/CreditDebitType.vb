Namespace Enums.Accounting
''' <summary>
''' Identify if the transaction is a credit or debit.
''' </summary>
<Runtime.Serialization.DataContract(Name:="CreditDebitType")>
Public Enum CreditDebitType
    ''' <summary>
    ''' Credit is 0, so an unset value reads as Credit.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="0")> Credit
    <Runtime.Serialization.EnumMember(Value:="1")> Debit
End Enum
End Namespace
