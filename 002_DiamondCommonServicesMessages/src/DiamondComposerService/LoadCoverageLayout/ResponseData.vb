' Returns the coverage layout as XML text. Three serialization callbacks make blank text travel as
' an absent member and arrive as an empty string.
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadCoverageLayout
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CoverageLayoutXml", EmitDefaultValue:=False)> Private m_CoverageLayoutXml As String

        Public Property CoverageLayoutXml() As String
            Get
                Return m_CoverageLayoutXml
            End Get
            Set(ByVal value As String)
                m_CoverageLayoutXml = value
            End Set
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Whitespace-only text is set to Nothing before writing so EmitDefaultValue False
            ' drops it. For example, "   " is left out of the message.
            If String.IsNullOrWhiteSpace(m_CoverageLayoutXml) Then
                m_CoverageLayoutXml = Nothing
            End If

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' After writing, Nothing is turned into an empty string. A sender that held "   "
            ' therefore ends up with "", not its original whitespace.
            If m_CoverageLayoutXml Is Nothing Then
                m_CoverageLayoutXml = String.Empty
            End If

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' A missing member deserializes as Nothing. This turns it into "", so callers reading
            ' CoverageLayoutXml get an empty string rather than Nothing.
            If m_CoverageLayoutXml Is Nothing Then
                m_CoverageLayoutXml = String.Empty
            End If
        End Sub

    End Class
End Namespace
