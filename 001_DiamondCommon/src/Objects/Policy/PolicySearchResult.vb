Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>
    ''' One item of a policy search's Results page (PolicyService search messages).
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PolicySearchResult
        Inherits InsObject

    End Class

End Namespace
