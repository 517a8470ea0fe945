Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.FullNCF

    ''' <summary>
    ''' The full credit report that the full NCF request carries.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReportData
        Inherits InsObject
    End Class

End Namespace
