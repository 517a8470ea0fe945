' Returns a note, a success flag and the resulting FeatureData after saving initial transactions.
' The note goes through the same hooks as the SaveInitialFeature request: blank text is made
' Nothing so it is omitted, then is reset to String.Empty after writing and after reading. On
' either side Note is never Nothing after serialization.
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveInitialTransactions

    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing; the hooks below make sure blank notes reach that state before
        ''' writing.
        ''' </summary>
        <DataMemberAttribute(Name:="Note", EmitDefaultValue:=False)> _
        Private m_Note As String

        <DataMemberAttribute(Name:="Successful", EmitDefaultValue:=False)> _
        Private m_Successful As Boolean

        ''' <summary>
        ''' No lazy creation: a Nothing FeatureData is omitted and the client's property stays
        ''' Nothing.
        ''' </summary>
        <DataMemberAttribute(Name:="FeatureData", EmitDefaultValue:=False)> _
        Private m_FeatureData As Objects.Claims.Feature.FeatureData

        Public Sub New()

        End Sub

        Public Property Note() As String
            Get
                Return m_Note
            End Get
            Set(ByVal value As String)
                m_Note = value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted on the wire, so a client reads the default False.
        ''' </summary>
        Public Property Successful() As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property

        Public Property FeatureData() As Objects.Claims.Feature.FeatureData
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As Objects.Claims.Feature.FeatureData)
                m_FeatureData = value
            End Set
        End Property


        ''' <summary>
        ''' IsNullOrWhiteSpace covers Nothing, "" and whitespace-only text, so none of them is sent
        ''' as a note.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Note) Then
                m_Note = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, Nothing becomes String.Empty, so a note such as "  " reads as "" on the
        ''' sender afterwards.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Note Is Nothing Then
                m_Note = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After reading, an absent note would be Nothing; this makes it String.Empty for the
        ''' client.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Note Is Nothing Then
                m_Note = String.Empty
            End If
        End Sub

    End Class

End Namespace
