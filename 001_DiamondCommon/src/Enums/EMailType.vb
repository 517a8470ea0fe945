Imports System.ComponentModel


Namespace Enums
    ''' <summary>
    ''' BLANK (-1) and None (0) are two separate empty-looking values. An unset field holds None,
    ''' which is hidden from IntelliSense but still serializes, so a test for no type has to cover
    ''' both.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(EMailType))>
    Public Enum EMailType
        <Runtime.Serialization.EnumMember(Value:=CInt(EMailType.BLANK))>
        BLANK = -1

        <Runtime.Serialization.EnumMember(Value:=CInt(EMailType.None))>
        <EditorBrowsable(EditorBrowsableState.Never)>
        None = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(EMailType.Home))>
        Home = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(EMailType.Business))>
        Business = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(EMailType.Other))>
        Other = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(EMailType.Commissions))>
        Commissions = 4

        <Runtime.Serialization.EnumMember(Value:=CInt(EMailType.Documents))>
        Documents = 5

        <Runtime.Serialization.EnumMember(Value:=CInt(EMailType.PremiumBilling))>
        PremiumBilling = 6
    End Enum
End Namespace
