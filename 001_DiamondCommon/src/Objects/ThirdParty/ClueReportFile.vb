' Carries a CLUE report file's content as a single string, together with its record count and
' company id. The class derives from InsObject and writes every property through SetFieldValue.
' Serialization callbacks clear a blank Buffer to Nothing before writing, so
' EmitDefaultValue:=False drops it from the output. They reset it to String.Empty after writing
' and after reading.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    Public Class ClueReportFile

        Inherits InsObject

#Region " Private Constants "
#End Region

#Region " Private Fields "

        <DataMember(Name:="Buffer", EmitDefaultValue:=False)>
        Private m_Buffer As String = String.Empty

        ''' <summary>
        ''' Not derived from Buffer, because the class does no counting. It keeps whatever value the
        ''' caller last set, and a value of 0 is omitted from the output.
        ''' </summary>
        <DataMember(Name:="RecordCount", EmitDefaultValue:=False)>
        Private m_RecordCount As Integer = 0

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer = 0

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' CLUE fixed width report file csv content string
        ''' </summary>
        Public Property Buffer As String
            Get
                Return m_Buffer
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Buffer, value, "Buffer", True)
            End Set
        End Property


        ''' <summary>
        ''' Valid count of clue data row
        ''' </summary>
        Public Property RecordCount As Integer
            Get
                Return m_RecordCount
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_RecordCount, value, "RecordCount", True)
            End Set
        End Property

        ''' <summary>
        ''' CompanyId stored in spsECCCCompany.CompanyNumber
        ''' </summary>
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

#End Region

#Region " Custom Serialization "

        <OnSerializing()>
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only buffer is treated as empty. It is later restored as String.Empty,
            ' not as the original whitespace.
            If String.IsNullOrWhiteSpace(m_Buffer) Then
                'prevent empty XML tag in request
                m_Buffer = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Buffer Is Nothing Then
                m_Buffer = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A Buffer missing from the input stays Nothing after deserialization because field
            ' initializers do not run. This puts back the empty-string default.
            If m_Buffer Is Nothing Then
                m_Buffer = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
