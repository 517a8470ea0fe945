Namespace Attributes
    ''' <summary>
    ''' Marks properties as ignored by the object.IsEqualTo method.
    ''' when IgnoreForIsEqualToAttribute is created with a value of true, yes will ignore
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Field, AllowMultiple:=False)> _
    Public Class IgnoreForIsEqualToAttribute
        Inherits System.Attribute

        'declarations
        Protected m_IgnoreForIsEqualTo As Boolean

        ' The constructors
        Private Sub New()
        End Sub
        ''' <summary>
        ''' The flag is required. A field marked with False still carries the attribute, so readers
        ''' must check IgnoreForIsEqualTo, not just whether the attribute is present.
        ''' </summary>
        Public Sub New(ByVal ignoreForIsEqualTo As Boolean)
            'initial
            m_IgnoreForIsEqualTo = ignoreForIsEqualTo
        End Sub
        Public ReadOnly Property IgnoreForIsEqualTo() As Boolean
            Get
                Return m_IgnoreForIsEqualTo
            End Get
        End Property
    End Class
End Namespace
