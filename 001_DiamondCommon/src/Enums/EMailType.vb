' Codes e-mail address kinds, in which BLANK (-1) and None (0) are separate members. Because None
' is 0, it is what an unset field holds. EditorBrowsable(Never) only hides None from IntelliSense;
' it remains a valid, serializable value.
Imports System.ComponentModel


Namespace Enums
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(EMailType))>
    Public Enum EMailType
        <Runtime.Serialization.EnumMember(Value:="-1")>
        BLANK = -1

        <Runtime.Serialization.EnumMember(Value:="0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        None = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Home = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Business = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        Other = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        Commissions = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        Documents = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        PremiumBilling = 6
    End Enum
End Namespace
