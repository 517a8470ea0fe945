' Wraps a single Boolean save flag as a serializable object, with a constructor that presets it.
Imports System.Runtime.Serialization

Namespace Objects.Modifiers
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SaveItem
        Inherits InsObject

#Region "Constructors"
        Sub New()
        End Sub

        Sub New(ByVal SaveVal As Boolean)
            ' Sets the field directly, bypassing SetFieldValue, so the value is in place without
            ' going through the property setter.
            m_Save = SaveVal
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="Save", EmitDefaultValue:=False)>
        Protected m_Save As Boolean
        Public Property Save As Boolean
            Get
                Return m_Save
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Save, value, "Save", True)
            End Set
        End Property
#End Region

    End Class
End Namespace
