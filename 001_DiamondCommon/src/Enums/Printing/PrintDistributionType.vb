' How printed output is distributed.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintDistributionType")>
    Public Enum PrintDistributionType
        <Runtime.Serialization.EnumMember(Value:="1")>
        Mail = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        Email = 2
        ''' <summary>
        ''' MailAndEmail 3 equals Mail Or Email bitwise, but the type has no Flags attribute, so 3
        ''' is treated as its own declared member.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="3")>
        MailAndEmail = 3
    End Enum
End Namespace
