Imports System.Runtime.Serialization

Namespace Objects.ESignInterface

    ''' <summary>
    ''' A custom tab of an e-signature envelope, as the ThirdPartyService ESign Load/SaveDocuSignCustomTabs messages carry it.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="DocuSignCustomTab")> _
    Public Class DocuSignCustomTab
        Inherits InsObject

    End Class

End Namespace
