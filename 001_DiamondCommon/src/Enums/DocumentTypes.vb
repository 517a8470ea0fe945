Namespace Enums

    ''' <summary>
    ''' Members are declared out of numeric order, and 2 through 5 have no member. An integer in
    ''' that range cast here is not a member and will not serialize as a data contract.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DocumentTypes))>
    Public Enum DocumentTypes

        <Runtime.Serialization.EnumMember(Value:=CInt(DocumentTypes.All))>
        All = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(DocumentTypes.ApplicationPreview))>
        ApplicationPreview = 9

        <Runtime.Serialization.EnumMember(Value:=CInt(DocumentTypes.IDCards))>
        IDCards = 7

        <Runtime.Serialization.EnumMember(Value:=CInt(DocumentTypes.Invoice))>
        Invoice = 6

        <Runtime.Serialization.EnumMember(Value:=CInt(DocumentTypes.NewBusinessApplication))>
        NewBusinessApplication = 8

        <Runtime.Serialization.EnumMember(Value:=CInt(DocumentTypes.NewBusinessDec))>
        NewBusinessDec = 1

    End Enum

End Namespace
