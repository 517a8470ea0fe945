' Holds one e-mail recipient and formats it as display text.
Imports System.Runtime.Serialization

Namespace Objects.SystemEmail

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class EmailAddressItem
        Inherits InsObject

        <DataMember()>
        Public Property EmailAddress As String
        <DataMember()>
        Public Property Name As String

        Public ReadOnly Property Text As String
            Get
                ' A Name that is empty or only whitespace gives the bare address; otherwise Name
                ' "Sales" gives "Sales <address>". ToString returns this same text.
                If Not String.IsNullOrWhiteSpace(Name) Then
                    Return String.Format("{0} <{1}>", Name, EmailAddress)
                Else
                    Return EmailAddress
                End If
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Text
        End Function

    End Class

End Namespace
