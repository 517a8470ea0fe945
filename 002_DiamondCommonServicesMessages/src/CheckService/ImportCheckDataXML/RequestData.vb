' Requests an import of check data for a bank account from a named export file. The file name
' follows the blank-as-absent pattern: an empty or whitespace name becomes Nothing before writing.
' Nothing becomes String.Empty again after writing and after reading.
Imports System.Runtime.Serialization
Namespace CheckService.ImportCheckDataXML

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> Private m_BankAccountId As Integer
        <DataMember(Name:="ExportFileName", EmitDefaultValue:=False)> Private m_ExportFileName As String

        Public Sub New()

            MyBase.New()

            ' This default applies only to objects built in code; deserialized objects get it from
            ' OnDeserializedMethod.
            m_ExportFileName = String.Empty

        End Sub
        Public Property BankAccountId() As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal Value As Integer)
                m_BankAccountId = Value
            End Set
        End Property

        Public Property ExportFileName() As String
            Get
                Return m_ExportFileName
            End Get
            Set(ByVal Value As String)
                m_ExportFileName = Value
            End Set
        End Property
#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a name of " " turns into Nothing here and is left out of the XML.
            If String.IsNullOrWhiteSpace(m_ExportFileName) Then m_ExportFileName = Nothing
        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ExportFileName Is Nothing Then m_ExportFileName = String.Empty
        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ExportFileName Is Nothing Then m_ExportFileName = String.Empty
        End Sub
#End Region

    End Class

End Namespace
