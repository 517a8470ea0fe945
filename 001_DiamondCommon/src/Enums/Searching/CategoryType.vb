Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Searching

    ''' <summary>
    ''' Represents Search Categories 
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Searching")>
    Public Enum CategoryType

        ''' <summary>
        ''' Represents the NA Type [0]        
        ''' </summary>        
        <EnumMember(Value:="0"), Description("N\A")>
        NA = 0

        ''' <summary>
        ''' Represents Policy Type [1]
        ''' </summary>
        <EnumMember(Value:="1")>
        Policy = 1

        ''' <summary>
        ''' Represents the Claim Type [2]
        ''' </summary>        
        <EnumMember(Value:="2")>
        Claim = 2

    End Enum
End Namespace
