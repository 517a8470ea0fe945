Imports System.Runtime.Serialization

Namespace ContactManagementService.SearchByName
    '/// <summary>
    '/// Represents the ResponseData class for the SearchByName operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits SearchResponseData

        '/// <summary>
        '/// Initializes a new instance of the SearchByName.ResponseData class.
        '/// </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
