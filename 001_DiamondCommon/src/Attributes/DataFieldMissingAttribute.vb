Namespace Attributes
    ''' <summary>
    ''' The attribute defines a collection of database fields which are not included in the table loaded by the
    ''' custom state data loader.  For example in the SE CSC the 'rulesets' table.
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
    Public Class DataFieldMissingAttribute
        Inherits System.Attribute

        'declarations
        Protected m_FieldNames As String()

        ''' <summary>
        ''' The collection of fieldnames which are defined
        ''' as missing from the main table loaded by the
        ''' data loader
        ''' </summary>
        Public ReadOnly Property FieldNames() As String()
            Get
                ' Returns the stored array itself, so a caller that changes its elements changes
                ' them for every later reader of this instance. With no names passed, the array is
                ' empty, not Nothing.
                Return m_FieldNames
            End Get
        End Property

        'constructors
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Creates the attribute with the given collection of
        ''' field names.
        ''' </summary>
        Public Sub New(ByVal ParamArray fieldNames() As String)
            'assign fieldnames
            m_FieldNames = fieldNames
        End Sub
    End Class
End Namespace
