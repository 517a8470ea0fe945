Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' One jurisdiction state of a claimant in a workers compensation reporting file.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class WorkersCompReportingFileClaimantJurisdictionState
        Inherits InsObject
    End Class
End Namespace
