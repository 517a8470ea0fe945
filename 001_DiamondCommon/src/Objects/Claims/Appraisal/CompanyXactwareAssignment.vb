Imports System.Runtime.Serialization

Namespace Objects.Claims.Appraisal
    ''' <summary>
    ''' A company's assignment settings, loaded and saved whole by LoadXactwareAssignment and
    ''' SaveXactwareAssignment.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="CompanyXactwareAssignment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CompanyXactwareAssignment
        Inherits InsObject
    End Class
End Namespace
