' Holds a tax code filter's id, description and table order as a serializable object whose setters
' pass each change, with the property's name, to the inherited SetFieldValue. Three serialization
' callbacks keep Description non-null in memory while letting an empty one drop out of the written
' form.
Imports System.Runtime.Serialization

Namespace Objects
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class TaxCodeFilter
        Inherits InsObject

        <DataMember(EmitDefaultValue:=False, Name:="FilterId")>
        Private m_FilterId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="Description")>
        Private m_Description As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="TableOrder")>
        Private m_TableOrder As Integer

        Public Sub New()
        End Sub

        Public Property FilterId As Integer
            Get
                Return (m_FilterId)
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FilterId, value, "FilterId")
            End Set
        End Property

        Public Property Description() As String
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description")
            End Set

            Get
                Return m_Description
            End Get
        End Property

        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TableOrder, value, "TableOrder")
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Nothing is a string's default value, so with EmitDefaultValue False a description of
            ' "" or "  " is left out of the output entirely.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the in-memory value after writing, so a whitespace-only description such as
            ' "  " comes back as String.Empty rather than its original text.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A missing Description element leaves the field Nothing because its initializer does
            ' not run during deserialization; this restores the empty-string default.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

    End Class
End Namespace
