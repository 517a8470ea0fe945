Imports System.Runtime.Serialization

Namespace Objects.Policy.PolicyForms
    ''' <summary>
    ''' A form version's setting for automatic transactions, as GetFormVersionData returns them
    ''' beside the form versions; the message carries them whole.
    ''' </summary>
    <Serializable, _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FormVersionAutomaticTransactionConfig
        Inherits InsObject
    End Class
End Namespace
