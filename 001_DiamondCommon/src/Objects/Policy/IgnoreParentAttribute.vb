Namespace Objects.Policy

    ''' <summary>
    ''' Marks a property that holds a number of another risk on the same level (for example a
    ''' vehicle's principal driver), not the number of this object's parent, so it is left alone when
    ''' parent numbers are set.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)>
    Public NotInheritable Class IgnoreParentAttribute
        Inherits Attribute
    End Class

End Namespace
