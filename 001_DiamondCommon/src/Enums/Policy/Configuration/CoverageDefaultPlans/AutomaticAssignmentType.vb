' Implicit values 0 to 2 match their EnumMember strings, and every member has a Description giving
' a spaced label. NA, at 0, is the default and is labelled N/A.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Policy.Configuration.CoverageDefaultPlans
    <DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Policy/Configuration/CoverageDefaultPlans")> _
    <Serializable()> _
    Public Enum AutomaticAssignmentType
        <EnumMember(Value:="0")> <Description("N/A")> NA
        <EnumMember(Value:="1")> <Description("Include For New Agencies")> IncludeForNewAgencies
        <EnumMember(Value:="2")> <Description("Include For New Agencies Restricted By Agency Group")> IncludeForNewAgenciesRestrictedByAgencyGroup
    End Enum
End Namespace
