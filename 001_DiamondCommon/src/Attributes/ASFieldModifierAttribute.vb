Namespace Attributes
    ''' <summary>
    ''' This attribute is implemented against properties only and marks
    ''' the specified properties as read/write or read only/write only.
    ''' </summary>
    ''' <remarks>
    ''' This value is used to control which values rules may/do not have
    ''' access to.  Similarly, it is used to control which values will be
    ''' saved to the data store.
    ''' </remarks>
    <Serializable()> _
     <AttributeUsage(AttributeTargets.All, AllowMultiple:=False, Inherited:=True)> _
    Public Class ASFieldModifierAttribute
        Inherits System.Attribute

        'declarations
        Protected m_enModifiers As DataFieldModifiers

        'properties
        Public ReadOnly Property Modifiers() As DataFieldModifiers
            Get
                Return m_enModifiers
            End Get
        End Property
        Public ReadOnly Property ContainsModifier(ByVal enModify As DataFieldModifiers) As Boolean
            Get
                ' True only when every flag in enModify is set. A value with no bits set always
                ' gives True.
                If (m_enModifiers And enModify) = enModify Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        'constructors
        Public Sub New()
            ' Without arguments, Modifiers keeps the enum's default zero value. Inherited is True,
            ' so subclasses and overrides report the same modifiers.
            MyBase.New()
        End Sub
        Public Sub New(ByVal enModifiers As DataFieldModifiers)
            MyBase.New()

            'reset values
            m_enModifiers = enModifiers
        End Sub


    End Class
End Namespace
