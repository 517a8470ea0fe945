' Single file-creation kind; its explicit contract namespace keeps this ThirdPartyType apart from
' the sibling contract of the same name.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ThirdParty.CMSMedicareReporting.MSPCorvel
<DataContract(Name:="ThirdPartyType", [Namespace]:="http://www.ralrolor.com/common/objects/1.0/thirdparty/enums/cmsmedicarereporting/mspcorvel")>
<Serializable()> _
Public Enum ThirdPartyType
    <EnumMember(Value:="185")> <Description("MSP Corvel Create File")> CreateFile = 185
End Enum
End Namespace
