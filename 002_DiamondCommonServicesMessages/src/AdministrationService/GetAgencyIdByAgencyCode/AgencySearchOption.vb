' Flag values choosing how an agency search runs, serialized under their member names.
Imports System.Runtime.Serialization

Namespace AdministrationService.GetAgencyIdByAgencyCode
    <Serializable(), DataContract(Name:="AgencySearchOption"), Flags()> _
    Public Enum AgencySearchOption
        <EnumMember()> [Default] = 0
        <EnumMember()> AgencyCodeList = 1
        <EnumMember()> Agency = 2
        ''' <summary>
        ''' All has value 0, the same as Default.
        ''' </summary>
        <EnumMember()> All = [Default]
    End Enum
End Namespace
