Namespace Objects.Interfaces
    ''' <summary>
    ''' An object keyed by the policy and the policy image it belongs to.
    ''' </summary>
    Public Interface IInsPolicyObject
        Property PolicyId As Integer
        Property PolicyImageNum As Integer
    End Interface
End Namespace
