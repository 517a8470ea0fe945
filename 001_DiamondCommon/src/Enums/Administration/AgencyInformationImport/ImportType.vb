' Kind of row in an agency information import, at 0, 1 and 2: not applicable, agency group or
' agency. Only Agency has no Description.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Administration.AgencyInformationImport

<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Administration/AgencyInformationImport")>
<Serializable()>
Public Enum ImportType
    <EnumMember(Value:="0")>
    <Description("N/A")> NA

    <EnumMember(Value:="1")>
    <Description("Agency Group")> AgencyGroup

    <EnumMember(Value:="2")>
    Agency
End Enum

End Namespace
