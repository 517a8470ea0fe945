Imports System.Runtime.Serialization

Namespace Objects.StaticDataManager.Config

    ''' <summary>
    ''' One item of a static data version configuration, as the selected and unselected lists of the
    ''' version configuration messages carry it.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="DataItem", [Namespace]:="http://www.ralrolor.com/common/objects/1.0/StaticDataManager/Config")>
    Public Class DataItem
        Inherits InsObject
    End Class

End Namespace
