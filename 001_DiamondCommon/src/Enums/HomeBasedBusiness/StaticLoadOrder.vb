Namespace Enums.HomeBasedBusiness

    ''' <summary>
    ''' Defines the order in which the data should be uploaded for the user defined tables
    '''  to satisfy the FK constraints
    ''' </summary>
    ''' <remarks>If order not matching, you will get the FK constraint failure</remarks>
    <Serializable()>
    <Runtime.Serialization.DataContract(Name:="StaticLoadOrder")>
    Public Enum StaticLoadOrder
        ''' <summary>
        ''' Load tables in ascending value, so renumbering a member changes the load sequence. A new
        ''' table needs a number above every table its foreign keys point to.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")>
        ClassificationType = 0
        <Runtime.Serialization.EnumMember(Value:="1")>
        ClassCode = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        CoverageCodeVersion = 2
        <Runtime.Serialization.EnumMember(Value:="3")>
        CoverageLimits = 3
        <Runtime.Serialization.EnumMember(Value:="4")>
        PDetailTables = 4
        <Runtime.Serialization.EnumMember(Value:="5")>
        CoverageCodeVersionLimitIncluded = 5
    End Enum

End Namespace
