Imports System.Runtime.Serialization

Namespace Objects.Policy.PolicyForms
    ''' <summary>
    ''' The forms data of a policy form: ExtractPolicyForm returns it beside the image and
    ''' TestConfigurableFormsBook sends it with a book to try; the messages carry it whole.
    ''' </summary>
    <Serializable, _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FormsDataObject
        Inherits InsObject
    End Class
End Namespace
