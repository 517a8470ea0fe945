Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Searching

    ''' <summary>
    ''' Represents Field Use Type in the registry.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Searching")>
    Public Enum FieldUseType

        ''' <summary>
        ''' Zero is what an unset field holds, so a field use never assigned reads as NA.
        ''' Browsable(False) keeps it out of property grids.
        ''' </summary>
        <EnumMember(Value:="0"), Description("N\A"), Browsable(False)>
        NA = 0

        <EnumMember(Value:="1"), Description("Search Criteria")>
        SearchCriteria = 1

        ''' <summary>
        ''' Represents the type Search Option 
        ''' </summary>
        ''' <remarks>Example could be "AND, OR"</remarks>
        <EnumMember(Value:="2"), Description("Search Option")>
        SearchOption = 2

    End Enum
End Namespace
