' Carries the outcome of a book validation: a success flag plus two text results, compiler error
' XML and generated source code. Both strings follow the same cycle as the request types. Blank
' values are nulled just before writing so they are left out, then reset to String.Empty after
' writing, and missing values become String.Empty after reading.
Imports System.Runtime.Serialization

Namespace ConfigurableBookService.ValidateBook

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not emitted, so a response without a Success element reads back as
        ''' unsuccessful.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        <DataMember(Name:="CompilerErrorXml", EmitDefaultValue:=False)> _
        Private m_CompilerErrorXml As String
        <DataMember(Name:="GeneratedSourceCode", EmitDefaultValue:=False)> _
        Private m_GeneratedSourceCode As String

        Public Sub New()

        End Sub

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property CompilerErrorXml As String
            Get
                Return m_CompilerErrorXml
            End Get
            Set(value As String)
                m_CompilerErrorXml = value
            End Set
        End Property

        Public Property GeneratedSourceCode As String
            Get
                Return m_GeneratedSourceCode
            End Get
            Set(value As String)
                m_GeneratedSourceCode = value
            End Set
        End Property

#Region " Serialization Events "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each string is checked on its own. For example, a response with error XML but blank
            ' source code sends only the error element.
            If String.IsNullOrWhiteSpace(m_CompilerErrorXml) Then
                m_CompilerErrorXml = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_GeneratedSourceCode) Then
                m_GeneratedSourceCode = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CompilerErrorXml Is Nothing Then
                m_CompilerErrorXml = String.Empty
            End If
            If m_GeneratedSourceCode Is Nothing Then
                m_GeneratedSourceCode = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Both strings are replaced independently, so a received object holds empty strings
            ' rather than Nothing for whichever ones were missing.
            If m_CompilerErrorXml Is Nothing Then
                m_CompilerErrorXml = String.Empty
            End If
            If m_GeneratedSourceCode Is Nothing Then
                m_GeneratedSourceCode = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
