Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' One row of the historical local tax table that the tax import carries.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class KYTaxTableContainerRow
        Inherits InsObject
    End Class

End Namespace
