' Lists manuscript endorsement categories, each with an integer code that serializes as its own
' number.
Namespace Enums.UICoverage

    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Name]:="ManuscriptEndorsementType")>
    Public Enum ManuscriptEndorsementType
        <System.Runtime.Serialization.EnumMember(Value:="0")> NA = 0
        ''' <summary>
        ''' Brackets escape the keyword Property so it can be a member name; its serialized value
        ''' stays "1".
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="1")> [Property] = 1
        <System.Runtime.Serialization.EnumMember(Value:="2")> Casualty = 2
        <System.Runtime.Serialization.EnumMember(Value:="3")> ManuscriptEndorsment = 3
    End Enum

End Namespace
