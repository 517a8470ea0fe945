' Holds a key and text pair. It is built on Entity rather than InsObject and marked Serializable
' without a DataContract attribute. Its callbacks keep vntText free of blanks in the written form
' and non-null in memory, the same way the other objects here treat their strings.
Namespace Objects.Administration
    <Serializable()>
    Public Class VersionSetup
        Inherits Entity

#Region "Members"

        ''' <summary>
        ''' This field is Protected while m_vnttext is Private, so derived classes can reach the key
        ''' directly but reach the text only through vntText.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("vntKey"),
        System.Runtime.Serialization.DataMember(Name:="vntKey", EmitDefaultValue:=False)> _
        Protected m_vntkey As Integer

        <Diamond.Common.Attributes.DataField("vntText"),
        System.Runtime.Serialization.DataMember(Name:="vntText", EmitDefaultValue:=False)> _
        Private m_vnttext As String

#End Region

#Region "Constructors"
        ''' <summary>
        ''' m_vnttext stays Nothing until serialization or deserialization runs, so vntText can
        ''' return Nothing on a new instance.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region

        Public Property vntKey() As Integer
            Get
                Return m_vntkey
            End Get
            Set(value As Integer)
                SetFieldValue(m_vntkey, value, "vntKey", True)
            End Set
        End Property

        Public Property vntText() As String
            Get
                Return m_vnttext
            End Get
            Set(value As String)
                SetFieldValue(m_vnttext, value, "vntText", True)
            End Set
        End Property

#Region "Serialization Callbacks"

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Example: text of one space is nulled here before writing, then set back to
            ' String.Empty by OnSerializedMethod.
            If String.IsNullOrWhiteSpace(m_vnttext) Then m_vnttext = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_vnttext Is Nothing Then m_vnttext = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_vnttext Is Nothing Then m_vnttext = String.Empty
        End Sub

#End Region

    End Class
End Namespace
