Namespace Objects.Portal.Contacts
End Namespace
