Imports System.Runtime.Serialization

Namespace Composer.Enums

    ''' <summary>
    ''' Where a composer web item is loaded from. The requests start at FromFileSystem; a message
    ''' that leaves it out reads 0.
    ''' </summary>
    Public Enum Location
        <EnumMember(Value:="1")> FromFileSystem = 1
    End Enum

End Namespace
