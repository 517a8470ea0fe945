' Holds the BuildSEPURL payloads: an Image and a comment going in, and a SEPURL string coming
' back, all as plain auto-properties.
Imports Diamond.Common.Objects.Policy

Namespace ThirdPartyService.BuildSEPURL

    Public Class RequestData
        Inherits RequestDataBase
        Public Property Image() As Image
        Public Property Comment() As String
    End Class

    Public Class ResponseData
        Inherits ResponseDataBase
        Public Property SEPURL() As String
    End Class
End Namespace
