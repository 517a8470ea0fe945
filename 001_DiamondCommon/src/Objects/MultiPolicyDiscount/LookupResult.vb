' Wraps one Policy.ReadOnlyImage as the multi-policy discount lookup result. KnownType registers
' the image type for the data contract, and an Image left as Nothing is omitted from serialized
' output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace Objects.MultiPolicyDiscount
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(Policy.ReadOnlyImage))> _
Public Class LookupResult
    Inherits InsObject

    <DataMember(Name:="Image", EmitDefaultValue:=False)> Protected m_Image As Policy.ReadOnlyImage

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property Image() As Policy.ReadOnlyImage
        Get
            Return m_Image
        End Get
        Set(ByVal value As Policy.ReadOnlyImage)
            SetFieldValue(m_Image, value, "Image", True)
        End Set
    End Property

End Class
End Namespace
