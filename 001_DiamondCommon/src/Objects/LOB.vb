' Holds a record with an integer id, a name and a commercial flag, mapped to data fields and
' serialized as a data contract. Serialization callbacks keep the name as an empty string in
' memory but leave a blank name out of the output.
Imports System.Runtime.Serialization

Namespace Objects

    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LOB
        Inherits InsObject

        <Attributes.DataField("lob_id"), DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
        Protected m_LOBId As Integer
        <Attributes.DataField("lobname"), DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As String
        ''' <summary>
        ''' With EmitDefaultValue off, an id of 0 or a False flag is not written, and reading it
        ''' back yields those same defaults.
        ''' </summary>
        <Attributes.DataField("commercial"), DataMember(Name:="IsCommercial", EmitDefaultValue:=False)> _
        Protected m_IsCommercial As Boolean

        Public Property LOBId() As Integer
            Get
                Return Me.m_LOBId
            End Get
            Set(ByVal Value As Integer)
                Me.m_LOBId = Value
            End Set
        End Property
        Public Property Name() As String
            Get
                Return Me.m_Name
            End Get
            Set(ByVal Value As String)
                Me.m_Name = Value
            End Set
        End Property
        Public Property IsCommercial() As Boolean
            Get
                Return Me.m_IsCommercial
            End Get
            Set(ByVal Value As Boolean)
                Me.m_IsCommercial = Value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only name such as "  " becomes Nothing, so it is omitted.
            If String.IsNullOrWhiteSpace(Me.m_Name) Then
                Me.m_Name = Nothing
            End If
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores String.Empty after writing, so "  " comes back as "" rather than its
            ' old value.
            If Me.m_Name Is Nothing Then
                Me.m_Name = String.Empty
            End If
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A name absent from incoming data deserializes as Nothing and is normalized here.
            If Me.m_Name Is Nothing Then
                Me.m_Name = String.Empty
            End If
        End Sub
    End Class

End Namespace
