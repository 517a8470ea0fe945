' Names the stage of a quote, numbered 0 through 3 by declaration order, with NA as the default
' value 0.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="QuoteType")>
    Public Enum QuoteType
        <EnumMember(Value:="0")>
        NA
        <EnumMember(Value:="1")>
        QuickQuote
        <EnumMember(Value:="2")>
        FullQuote
        <EnumMember(Value:="3")>
        FinalizeQuote
    End Enum
End Namespace
