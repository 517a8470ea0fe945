' Wraps one free-text data line whose blank value is left out when serialized and comes back as an
' empty string.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalProperty

    ''' <summary>
    ''' Additional Information
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class AdditionalInformation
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
                SetFieldValue(Me.m_DataLine, Value, NameOf(DataLine), True)
            End Set
        End Property


        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text becomes Nothing, so EmitDefaultValue:=False leaves the
            ' member out of the output.
            If String.IsNullOrWhiteSpace(Me.m_DataLine) Then Me.m_DataLine = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts String.Empty back after writing, so a value of "  " ends up as String.Empty on
            ' the live object.
            If Me.m_DataLine Is Nothing Then Me.m_DataLine = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted member leaves the field Nothing, because the field initializer does not
            ' run during deserialization, so it is reset here.
            If Me.m_DataLine Is Nothing Then Me.m_DataLine = String.Empty
        End Sub

    End Class

End Namespace
