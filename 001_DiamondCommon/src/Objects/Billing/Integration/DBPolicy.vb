Imports System.Runtime.Serialization

Namespace Objects.Billing.Integration

    ''' <summary>The policy a billing integration request hands over, as IDBPolicy describes it.</summary>
    <Serializable()>
    <DataContract([Namespace]:=XmlNamespace)>
    Public Class DBPolicy
        Implements IDBPolicy

        ''' <summary>
        ''' Each member uses EmitDefaultValue False, so a member at its type's default is left out
        ''' of the output: Nothing for the strings, 0 for the Integer ids, 0 for the Decimal amounts
        ''' and Date.MinValue for the dates. No Name is given, so each member is written under its
        ''' property name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyNumber As String Implements IDBPolicy.PolicyNumber
        <DataMember(EmitDefaultValue:=False)> Public Property LegacyPolicyNumber As String Implements IDBPolicy.LegacyPolicyNumber
        ''' <summary>
        ''' A 0 here or in any Integer id below is not written. A reader that finds the member
        ''' absent leaves it at 0, so a 0 reads back as 0. The output alone cannot tell an unset id
        ''' from one that was set to 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyStatusCode As Integer Implements IDBPolicy.PolicyStatusCode
        <DataMember(EmitDefaultValue:=False)> Public Property CompanyId As Integer Implements IDBPolicy.CompanyId
        <DataMember(EmitDefaultValue:=False)> Public Property StateId As Integer Implements IDBPolicy.StateId
        <DataMember(EmitDefaultValue:=False)> Public Property LOBId As Integer Implements IDBPolicy.LOBId
        <DataMember(EmitDefaultValue:=False)> Public Property TransactionTypeId As Integer Implements IDBPolicy.TransactionTypeId
        <DataMember(EmitDefaultValue:=False)> Public Property TransactionReasonCategoryId As Integer Implements IDBPolicy.TransactionReasonCategoryId
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyTermId As Integer Implements IDBPolicy.PolicyTermId
        <DataMember(EmitDefaultValue:=False)> Public Property BillMethodId As Integer Implements IDBPolicy.BillMethodId
        <DataMember(EmitDefaultValue:=False)> Public Property PayPlanId As Integer Implements IDBPolicy.PayPlanId
        <DataMember(EmitDefaultValue:=False)> Public Property BillToId As Integer Implements IDBPolicy.BillToId
        ''' <summary>
        ''' A date never assigned stays Date.MinValue, which is the default and so is omitted. Any
        ''' other date is written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property ReceivedDate As Date Implements IDBPolicy.ReceivedDate
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyEffectiveDate As Date Implements IDBPolicy.PolicyEffectiveDate
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyExpirationDate As Date Implements IDBPolicy.PolicyExpirationDate
        <DataMember(EmitDefaultValue:=False)> Public Property TransactionEffectiveDate As Date Implements IDBPolicy.TransactionEffectiveDate
        <DataMember(EmitDefaultValue:=False)> Public Property TransactionExpirationDate As Date Implements IDBPolicy.TransactionExpirationDate
        <DataMember(EmitDefaultValue:=False)> Public Property WrittenPremium As Decimal Implements IDBPolicy.WrittenPremium
        <DataMember(EmitDefaultValue:=False)> Public Property FullTermPremium As Decimal Implements IDBPolicy.FullTermPremium
        ''' <summary>
        ''' If this is 0, for example a WrittenPremium of 500 against a previous 500, it is omitted
        ''' and reads back as 0. A 0.00 value counts as the default too, because Decimal equality
        ''' ignores scale.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property ChangeInWrittenPremium As Decimal Implements IDBPolicy.ChangeInWrittenPremium
        <DataMember(EmitDefaultValue:=False)> Public Property TransactionUsersId As Integer Implements IDBPolicy.TransactionUsersId
        <DataMember(EmitDefaultValue:=False)> Public Property WorkflowQueueId As Integer Implements IDBPolicy.WorkflowQueueId
        ''' <summary>
        ''' Client, Insured2 and BillToEntity are declared as the IDBEntity interface. The concrete
        ''' object assigned must be a type the data contract serializer can resolve, or writing and
        ''' reading the member fails.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Client As IDBEntity Implements IDBPolicy.Client
        <DataMember(EmitDefaultValue:=False)> Public Property Insured2 As IDBEntity Implements IDBPolicy.Insured2
        <DataMember(EmitDefaultValue:=False)> Public Property BillToEntity As IDBEntity Implements IDBPolicy.BillToEntity
        <DataMember(EmitDefaultValue:=False)> Public Property AgencyId As Integer Implements IDBPolicy.AgencyId
        <DataMember(EmitDefaultValue:=False)> Public Property AgencyProducerId As Integer Implements IDBPolicy.AgencyProducerId

    End Class

End Namespace
