Imports System.Runtime.Serialization

Namespace Enums.Billing

    ''' <summary>
    ''' Identifies from what cash transaction and of what type the activity is to the application of cash.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="BillingActivityType")>
    Public Enum BillingActivityType

        ''' <summary>
        ''' Numbering starts at 1 with later members implicit; no member has 0, so a field left
        ''' unassigned has no EnumMember for the serializer.
        ''' </summary>
        <EnumMember(Value:="1")>
        Payment = 1

        <EnumMember(Value:="2")>
        Adjustment

        <EnumMember(Value:="3")>
        PolicyTransaction

        <EnumMember(Value:="4")>
        BillingTransaction

        <EnumMember(Value:="5")>
        EditBilling

    End Enum

End Namespace
