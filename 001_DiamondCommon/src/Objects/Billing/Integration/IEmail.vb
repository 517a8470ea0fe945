' A billing email address, with its type given as an integer id.
Namespace Objects.Billing.Integration
    Public Interface IEmail
        Property Address() As String
        Property EmailTypeId() As Integer
    End Interface
End Namespace
