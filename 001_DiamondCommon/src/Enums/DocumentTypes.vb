' Codes document kinds by number. The members are declared out of numeric order and 2 to 5 are
' unused, so GetValues returns All, NewBusinessDec, Invoice, IDCards, NewBusinessApplication and
' ApplicationPreview (0, 1, 6, 7, 8, 9).
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DocumentTypes))>
    Public Enum DocumentTypes

        <Runtime.Serialization.EnumMember(Value:="0")>
        All = 0

        <Runtime.Serialization.EnumMember(Value:="9")>
        ApplicationPreview = 9

        <Runtime.Serialization.EnumMember(Value:="7")>
        IDCards = 7

        <Runtime.Serialization.EnumMember(Value:="6")>
        Invoice = 6

        <Runtime.Serialization.EnumMember(Value:="8")>
        NewBusinessApplication = 8

        <Runtime.Serialization.EnumMember(Value:="1")>
        NewBusinessDec = 1

    End Enum

End Namespace
