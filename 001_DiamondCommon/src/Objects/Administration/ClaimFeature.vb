' A serializable pair of an Integer key and a String text, marked only with DataMember, so it has
' no DataField or DataTable mapping. Its DataContract gives no namespace, so it serializes under
' the default contract namespace rather than the one the sibling classes name. The callbacks drop
' blank text from the output, then restore String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable()> _
    <DataContract()> _
    Public Class ClaimFeature
        Inherits InsObject

#Region " Private Members "

        <DataMember(Name:="vntKey", EmitDefaultValue:=false)> _
        Protected m_vntKey As Integer

        <DataMember(Name:="vntText", EmitDefaultValue:=false)> _
        Protected m_vntText As String = String.Empty

#End Region

#Region " Public Properties "

        Public Property vntKey() As Integer
            Get
                Return Me.m_vntKey
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Me.m_vntKey, Value, "vntKey", True)
            End Set
        End Property

        Public Property vntTexy() As String
            Get
                Return Me.m_vntText
            End Get
            Set(Value As String)
                Me.SetFieldValue(Me.m_vntText, Value, "vntTexy", True)
            End Set
        End Property

#End Region

#Region "Serialization Callbacks"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace-only text such as "  " is written as absent, and afterwards it reads back
            ' as String.Empty.
            If String.IsNullOrWhiteSpace(m_vntText) Then m_vntText = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_vntText Is Nothing Then m_vntText = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_vntText Is Nothing Then m_vntText = String.Empty
        End Sub

#End Region

    End Class
End Namespace
