Namespace Objects.Administration

    ''' <summary>
    ''' Marks a child-collection field with the type of its items and the field of those items that
    ''' holds the parent's key (NotesType: the links carry NotesTypeId).
    ''' </summary>
    <AttributeUsage(AttributeTargets.Field, AllowMultiple:=False)>
    Public NotInheritable Class ChildAttribute
        Inherits Attribute

        Public Sub New(ByVal childType As Type, ByVal parentKeyName As String)
            Me.ChildType = childType
            Me.ParentKeyName = parentKeyName
        End Sub

        Public ReadOnly Property ChildType As Type

        Public ReadOnly Property ParentKeyName As String

    End Class

End Namespace
