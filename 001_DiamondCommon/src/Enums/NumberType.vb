' Names the kinds of generated number: policy, quote, affidavit and agency code. NotAssigned, at
' 0, is the default, and implicit values match the EnumMember strings.
Namespace Enums

    <Serializable()>
    <Runtime.Serialization.DataContract(Name:="NumberType")>
    Public Enum NumberType

        <Runtime.Serialization.EnumMember(Value:="0")> NotAssigned
        <Runtime.Serialization.EnumMember(Value:="1")> Policy
        <Runtime.Serialization.EnumMember(Value:="2")> Quote
        <Runtime.Serialization.EnumMember(Value:="3")> Affidavit
        <Runtime.Serialization.EnumMember(Value:="4")> AgencyCode

    End Enum

End Namespace
