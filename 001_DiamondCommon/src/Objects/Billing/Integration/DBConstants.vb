' Assembly-visible, compile-time XML namespace string for the billing integration objects.
Namespace Objects.Billing.Integration
    Friend Module DBConstants
        Friend Const XmlNamespace As String = "http://www.ralrolor.com/billing/objects/1.0"
    End Module
End Namespace
