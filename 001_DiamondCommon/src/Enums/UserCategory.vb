' User categories with NA at 0. System.ComponentModel supplies Description attributes whose text
' is the member name without its UserCategory_ prefix.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="UserCategory")>
Public Enum UserCategory

    ''' <summary>
    ''' NA carries no Description, so a reflection lookup for one on it finds nothing.
    ''' </summary>
    <EnumMember(Value:="0")> NA = 0
    <EnumMember(Value:="1"), Description("Employee")> UserCategory_Employee = 1
    <EnumMember(Value:="2"), Description("Client")> UserCategory_Client = 2
    <EnumMember(Value:="3"), Description("Agency")> UserCategory_Agency = 3
    <EnumMember(Value:="4"), Description("Guest")> UserCategory_Guest = 4

End Enum
End Namespace
