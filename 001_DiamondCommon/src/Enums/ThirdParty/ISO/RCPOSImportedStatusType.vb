' Records the imported status of an RCPOS item, from NA at 0 through Duplicate at 4. Unlike the
' coverage code enums, each Description here holds a display label rather than a short code.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.ISO

    <Serializable()>
    <DataContract(Name:="RCPOSImportedStatusType")>
    Public Enum RCPOSImportedStatusType
        <Description("N/A")>
        <EnumMember(Value:="0")> NA = 0

        <Description("Reported")>
        <EnumMember(Value:="1")> Reported = 1

        <Description("Imported")>
        <EnumMember(Value:="2")> Imported = 2

        <Description("Rejected")>
        <EnumMember(Value:="3")> Rejected = 3

        <Description("Duplicate")>
        <EnumMember(Value:="4")> Duplicate = 4
    End Enum
End Namespace
