' Generation states of a policy form. There is no 0 member, so each field must be set before
' serializing.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PolicyFormStatusCode")>
    Public Enum PolicyFormStatusCode
        <Runtime.Serialization.EnumMember(Value:="1")>
        Pending = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        ReadyToGenerate = 2
        <Runtime.Serialization.EnumMember(Value:="3")>
        Generated = 3
    End Enum
End Namespace
