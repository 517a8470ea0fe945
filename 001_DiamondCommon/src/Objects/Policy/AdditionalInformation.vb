' Holds two collections, form endorsements and application attachments, as an InsObject that also
' exposes them by name through a Children registry. Reading either collection never yields
' Nothing, and writes go through the inherited SetFieldValue with the member name. The Children
' getter builds its registry once, on top of the base class's registry, so generic code can fetch
' or replace each collection by name through the same properties that ordinary callers use.
Namespace Objects.Policy
    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <System.Runtime.Serialization.KnownType(GetType(FormEndorsement))>
    <System.Runtime.Serialization.KnownType(GetType(ApplicationAttachment))>
    Partial Public Class AdditionalInformation
        Inherits InsObject

        ''' <summary>
        ''' This field is neither a data member nor serialized, so it is Nothing after
        ''' deserialization and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of AdditionalInformation)
        <Runtime.Serialization.DataMember(Name:="ApplicationAttachments", EmitDefaultValue:=False)>
        Private m_ApplicationAttachments As InsCollection(Of ApplicationAttachment)
        <Runtime.Serialization.DataMember(Name:="FormEndorsements", EmitDefaultValue:=False)>
        Private m_FormEndorsements As InsCollection(Of FormEndorsement)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property FormEndorsements() As InsCollection(Of FormEndorsement)
            Get
                ' Lazy creation assigns the field directly, without SetFieldValue. Because
                ' EmitDefaultValue is False, a collection that was never read stays Nothing and is
                ' left out of serialized output, while one that was read once is written as an
                ' empty collection.
                If (m_FormEndorsements Is Nothing) Then
                    m_FormEndorsements = New InsCollection(Of FormEndorsement)()
                End If
                Return m_FormEndorsements
            End Get
            Set(ByVal Value As InsCollection(Of FormEndorsement))
                SetFieldValue(Of InsCollection(Of FormEndorsement))(m_FormEndorsements, Value, "FormEndorsements", False)
            End Set
        End Property

        Public Property ApplicationAttachments() As InsCollection(Of ApplicationAttachment)
            Get
                If (m_ApplicationAttachments Is Nothing) Then
                    m_ApplicationAttachments = New InsCollection(Of ApplicationAttachment)()
                End If
                Return m_ApplicationAttachments
            End Get
            Set(ByVal Value As InsCollection(Of ApplicationAttachment))
                SetFieldValue(Of InsCollection(Of ApplicationAttachment))(m_ApplicationAttachments, Value, "ApplicationAttachments", False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children() As Children
            Get
                If (m_Children Is Nothing) Then
                    ' Passing MyBase.Children keeps the base class's registered children alongside
                    ' the two that are added here.
                    m_Children = New Children(Of AdditionalInformation)(MyBase.Children)
                    m_Children.Add("FormEndorsements", Function(x) x.FormEndorsements, Sub(x, y) x.FormEndorsements = y)
                    m_Children.Add("ApplicationAttachments", Function(x) x.ApplicationAttachments, Sub(x, y) x.ApplicationAttachments = y)
                End If
                Return m_Children
            End Get
        End Property

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub
    End Class
End Namespace
