Namespace Enums
''' <summary>
''' Used for the funWebPhoneByTypeID table. 
''' </summary>
Public Enum WebPhoneType
    ''' <summary>
    ''' Numbering starts at 1, so the default value 0 is not a named member.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="1")> Department = 1
    <Runtime.Serialization.EnumMember(Value:="2")> Contact = 2
End Enum
End Namespace
