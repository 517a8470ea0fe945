' Holds the seven text fields of a Corvel export file header, Field01 through Field07. Each is
' mapped by DataField to a lower-case name and reaches the data contract serializer through its
' private field. Nothing in the class checks their length or content. Three callbacks keep the
' serialized form and the in-memory values apart. Blank fields become Nothing just before writing,
' so EmitDefaultValue:=False drops them, and every Nothing goes back to String.Empty after writing
' and after reading.
Imports System.Diagnostics.CodeAnalysis
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CorvelExportFileHeaderRecord
        Inherits InsObject

#Region "Public Properties"

        ''' <summary>
        ''' Member names are zero-padded so the serializer's alphabetical ordering matches their
        ''' numbers. Field01 through Field07 are written in sequence and a Field08 would follow
        ''' Field07, whereas unpadded names would put Field10 before Field2.
        ''' </summary>
        <DataMember(Name:="Field01", EmitDefaultValue:=False)>
        <DataField("field01")>
        Private m_Field01 As String
        Public Property Field01() As String
            Get
                Return m_Field01
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Field01, value)
            End Set
        End Property

        <DataMember(Name:="Field02", EmitDefaultValue:=False)>
        <DataField("field02")>
        Private m_Field02 As String
        Public Property Field02() As String
            Get
                Return m_Field02
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Field02, value)
            End Set
        End Property

        <DataMember(Name:="Field03", EmitDefaultValue:=False)>
        <DataField("field03")>
        Private m_Field03 As String
        Public Property Field03() As String
            Get
                Return m_Field03
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Field03, value)
            End Set
        End Property

        <DataMember(Name:="Field04", EmitDefaultValue:=False)>
        <DataField("field04")>
        Private m_Field04 As String
        Public Property Field04() As String
            Get
                Return m_Field04
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Field04, value)
            End Set
        End Property

        <DataMember(Name:="Field05", EmitDefaultValue:=False)>
        <DataField("field05")>
        Private m_Field05 As String
        Public Property Field05() As String
            Get
                Return m_Field05
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Field05, value)
            End Set
        End Property

        <DataMember(Name:="Field06", EmitDefaultValue:=False)>
        <DataField("field06")>
        Private m_Field06 As String
        Public Property Field06() As String
            Get
                Return m_Field06
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Field06, value)
            End Set
        End Property

        <DataMember(Name:="Field07", EmitDefaultValue:=False)>
        <DataField("field07")>
        Private m_Field07 As String
        Public Property Field07() As String
            Get
                Return m_Field07
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Field07, value)
            End Set
        End Property

#End Region

#Region "Serialization"
        ''' <summary>
        ''' Runs just before writing, and all seven fields get the same check. A new field has to be
        ''' added here and in both callbacks below to get the same treatment.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace covers Nothing, "" and all-blank text, so a Field03 of "   " is
            ' set to Nothing and left out of the payload.
            If String.IsNullOrWhiteSpace(m_Field01) Then
                m_Field01 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Field02) Then
                m_Field02 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Field03) Then
                m_Field03 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Field04) Then
                m_Field04 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Field05) Then
                m_Field05 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Field06) Then
                m_Field06 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Field07) Then
                m_Field07 = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns each Nothing back into String.Empty, which also fills
        ''' fields that were never set. Earlier whitespace text is not restored, so that Field03 now
        ''' holds "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Field01 Is Nothing Then
                m_Field01 = String.Empty
            End If
            If m_Field02 Is Nothing Then
                m_Field02 = String.Empty
            End If
            If m_Field03 Is Nothing Then
                m_Field03 = String.Empty
            End If
            If m_Field04 Is Nothing Then
                m_Field04 = String.Empty
            End If
            If m_Field05 Is Nothing Then
                m_Field05 = String.Empty
            End If
            If m_Field06 Is Nothing Then
                m_Field06 = String.Empty
            End If
            If m_Field07 Is Nothing Then
                m_Field07 = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' A member missing from the payload stays Nothing because deserialization runs no
        ''' constructors. Here all seven become String.Empty, so a received header has no Nothing
        ''' fields.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Field01 Is Nothing Then
                m_Field01 = String.Empty
            End If
            If m_Field02 Is Nothing Then
                m_Field02 = String.Empty
            End If
            If m_Field03 Is Nothing Then
                m_Field03 = String.Empty
            End If
            If m_Field04 Is Nothing Then
                m_Field04 = String.Empty
            End If
            If m_Field05 Is Nothing Then
                m_Field05 = String.Empty
            End If
            If m_Field06 Is Nothing Then
                m_Field06 = String.Empty
            End If
            If m_Field07 Is Nothing Then
                m_Field07 = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
