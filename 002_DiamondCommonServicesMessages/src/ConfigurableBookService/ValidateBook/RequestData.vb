' Carries the book XML to validate. A blank value is nulled before writing so it is omitted, and
' the field becomes String.Empty after writing and after reading, so a serialized or received
' object never holds Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.ValidateBook

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="BookXml", EmitDefaultValue:=False)> _
        Private m_BookXml As String

        Public Sub New()

        End Sub

        Public Property BookXml As String
            Get
                Return m_BookXml
            End Get
            Set(value As String)
                m_BookXml = value
            End Set
        End Property

#Region " Serialization Events "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace catches Nothing, empty and whitespace-only text alike, so all
            ' three travel as an absent element.
            If String.IsNullOrWhiteSpace(m_BookXml) Then
                m_BookXml = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_BookXml Is Nothing Then
                m_BookXml = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_BookXml Is Nothing Then
                m_BookXml = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
