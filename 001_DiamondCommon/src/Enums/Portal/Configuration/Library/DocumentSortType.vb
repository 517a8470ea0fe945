' Sort choices for a portal library's document list. Each member carries display text and a
' serialized numeric string.
Namespace Enums.Portal.Configuration.Library
    ''' <summary>
    ''' Only the contract namespace is set, so the contract name defaults to the type name
    ''' DocumentSortType.
    ''' </summary>
    <Serializable(),
    Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Configuration/Library")>
    Public Enum DocumentSortType
        ''' <summary>
        ''' NA is 0, so an unassigned field of this type reads as NA, shown as "N/A".
        ''' </summary>
        <System.ComponentModel.Description("N/A")> <Runtime.Serialization.EnumMember(Value:="0")> NA = 0
        <System.ComponentModel.Description("Sort By Title Ascending")> <Runtime.Serialization.EnumMember(Value:="1")> SortByTitleAscending = 1
        <System.ComponentModel.Description("Sort By Upload Date Descending")> <Runtime.Serialization.EnumMember(Value:="2")> SortByUploadDateDescending = 2
    End Enum
End Namespace
