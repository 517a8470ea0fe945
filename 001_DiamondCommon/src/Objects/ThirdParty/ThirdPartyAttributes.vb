Namespace Objects.ThirdParty

    ''' <summary>Gives a property its fixed position number within its object.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=False)>
    Public Class ObjectIdAttribute
        Inherits Attribute

        Public ReadOnly Property Id As Integer

        Public Sub New(id As Integer)
            Me.Id = id
        End Sub
    End Class

    ''' <summary>Marks a property that screen customisation leaves alone.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=False)>
    Public Class CustomizationIgnoreAttribute
        Inherits Attribute
    End Class

    ''' <summary>Names the code table whose entries a property's grid column shows.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=False)>
    Public Class GridCodeTableAttribute
        Inherits Attribute

        Public ReadOnly Property TableName As String

        Public Sub New(tableName As String)
            Me.TableName = tableName
        End Sub
    End Class

    ''' <summary>The caption shown for a property.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=False)>
    Public Class LabelAttribute
        Inherits Attribute

        Public ReadOnly Property Text As String

        Public Sub New(text As String)
            Me.Text = text
        End Sub
    End Class

    ''' <summary>Names the type of the child records a collection property holds.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=False)>
    Public Class DataChildAttribute
        Inherits Attribute

        Public ReadOnly Property ChildType As Type

        Public Sub New(childType As Type)
            Me.ChildType = childType
        End Sub
    End Class

End Namespace
