' Which database connection to use. Diamond is 0, so it is the default of an unset field.
Namespace Enums.Composer
<Serializable()> _
<Runtime.Serialization.DataContractAttribute(Name:="DatabaseConnections")> _
Public Enum DatabaseConnections As Integer
    <Runtime.Serialization.EnumMemberAttribute(Value:="0")> Diamond = 0
    <Runtime.Serialization.EnumMemberAttribute(Value:="1")> Composer = 1
End Enum
End Namespace
