' Extends the web LoginControl with a Short customer id, mapped to the customer_id column,
' serialized as CustomerId and set through the base SetFieldValue helper.
Imports System.Runtime.Serialization

Namespace Composer.Objects


    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
  Public Class LoginControl
        Inherits Diamond.Common.Objects.Web.LoginControl.LoginControl

        <Attributes.DataField("customer_id")> _
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Protected m_CustomerId As Short
        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal Value As Short)
                Me.SetFieldValue(Of Short)(m_CustomerId, Value, "CustomerId", True)
            End Set
        End Property


    End Class

End Namespace
