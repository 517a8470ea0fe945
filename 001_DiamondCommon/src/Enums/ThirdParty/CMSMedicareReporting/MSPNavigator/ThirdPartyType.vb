' Medicare reporting file steps numbered 114 to 116, each with a readable Description label.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.CMSMedicareReporting.MSPNavigator
''' <summary>
''' The explicit namespace is what separates this contract from the other one also named
''' ThirdPartyType.
''' </summary>
<DataContract(Name:="ThirdPartyType", [Namespace]:="http://www.ralrolor.com/common/objects/1.0/thirdparty/enums/cmsmedicarereporting/mspnavigator")>
<Serializable()>
Public Enum ThirdPartyType
    <EnumMember(Value:="114")> <Description("MSP Navigator Generate File")> GenerateFile = 114
    <EnumMember(Value:="115")> <Description("MSP Navigator Process Invalid File")> ProcessInvalidFile = 115
    <EnumMember(Value:="116")> <Description("MSP Navigator Process Query Results")> ProcessQueryResults = 116
End Enum
End Namespace
