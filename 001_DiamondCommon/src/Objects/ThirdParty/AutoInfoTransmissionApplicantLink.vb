Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Links an applicant to an auto information transmission.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AutoInfoTransmissionApplicantLink
        Inherits InsObject
    End Class
End Namespace
