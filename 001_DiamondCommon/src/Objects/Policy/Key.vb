' Declares Key, a serializable data contract type that adds nothing to InsPolicyObject.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Objects.Policy

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class Key : Inherits InsPolicyObject

    End Class

End Namespace
