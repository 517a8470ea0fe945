' Holds one free-text data line for the inquiry history section, omitted from serialized output
' when blank and never left as Nothing on the live object.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalProperty

    ''' <summary>
    ''' Inquiry History
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InquiryHistory
        Inherits InsObject

        ''' <summary>
        ''' Data Line
        ''' </summary>
        <DataMember(Name:="DataLine", EmitDefaultValue:=False)> _
        Private m_DataLine As String = String.Empty


        Public Property DataLine() As String
            Get
                Return Me.m_DataLine
            End Get
            Set(ByVal Value As String)
                ' Goes through the inherited SetFieldValue with NameOf(DataLine) instead of
                ' assigning the field directly.
                SetFieldValue(Me.m_DataLine, Value, NameOf(DataLine), True)
            End Set
        End Property


        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace-only text is set to Nothing so that EmitDefaultValue:=False
            ' skips the member when writing.
            If String.IsNullOrWhiteSpace(Me.m_DataLine) Then Me.m_DataLine = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, Nothing turns back into String.Empty; a line of "   " therefore reads
            ' as String.Empty afterward.
            If Me.m_DataLine Is Nothing Then Me.m_DataLine = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Covers a stream without DataLine, where the field would otherwise stay Nothing.
            If Me.m_DataLine Is Nothing Then Me.m_DataLine = String.Empty
        End Sub

    End Class

End Namespace
