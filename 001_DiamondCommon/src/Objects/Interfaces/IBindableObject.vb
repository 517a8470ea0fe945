' Exposes a single HasChanged event, with sender and EventArgs, for change notification.
Namespace Objects.Interfaces
    Public Interface IBindableObject
        Event HasChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Interface
End Namespace
