Imports System.Runtime.Serialization

Namespace Enums.Security

    ''' <summary>
    ''' Represents the Types of Encryption usable on cookies.
    ''' </summary>    
    <Serializable(), DataContract(Name:="CookieEncryptionType")>
    Public Enum CookieEncryptionType
        ''' <summary>
        ''' Zero is what an unset field holds, so an unset encryption type means None.
        ''' </summary>
        <EnumMember(Value:="0")>
        None = 0

        <EnumMember(Value:="1")>
        Standard = 1

        <EnumMember(Value:="2")>
        TripleDES = 2

    End Enum

End Namespace
