' Describes one print file type keyed by printfiletype_id: an id, a description and a file
' extension, as a data contract object. Its string fields start as String.Empty. The serialization
' callbacks keep blank values out of the payload and replace missing ones with String.Empty after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <System.Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PrintFileType", "printfiletype_id", New String() {"printfiletype_id"})>
    Public Class PrintFileType
        Inherits InsObject
        <DataMember(Name:="PrintFileTypeId", EmitDefaultValue:=False), DataField("printfiletype_id")> Protected m_PrintFileTypeId As Int32
        ''' <summary>
        ''' These initializers run only for objects built with New, since the data contract
        ''' serializer skips them. For that reason OnDeserializedMethod repeats the empty-string
        ''' defaults.
        ''' </summary>
        <DataMember(Name:="PrintFileTypeDescription", EmitDefaultValue:=False), DataField("printfiletype_dscr")> Protected m_PrintFileTypeDescription As String = String.Empty
        <DataMember(Name:="PrintFileTypeExt", EmitDefaultValue:=False), DataField("printfiletype_ext")> Protected m_PrintFileTypeExt As String = String.Empty

#Region "Public Properties"

        Public Sub New()
        End Sub

        Public Property PrintFileTypeId() As Integer
            Get
                Return m_PrintFileTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PrintFileTypeId, value, "PrintFileTypeId")
            End Set
        End Property

        Public Property PrintFileTypeDescription() As String
            Get
                Return m_PrintFileTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PrintFileTypeDescription, value, "PrintFileTypeDescription")
            End Set
        End Property

        Public Property PrintFileTypeExt() As String
            Get
                Return m_PrintFileTypeExt
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PrintFileTypeExt, value, "PrintFileTypeExt")
            End Set
        End Property

#End Region


        ''' <summary>
        ''' A blank description or extension, including a whitespace-only one, becomes Nothing so
        ''' EmitDefaultValue leaves it out. OnSerializedMethod then sets it to String.Empty, so "  "
        ''' comes back as empty rather than as spaces.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PrintFileTypeDescription) Then m_PrintFileTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_PrintFileTypeExt) Then m_PrintFileTypeExt = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PrintFileTypeDescription Is Nothing Then m_PrintFileTypeDescription = String.Empty
            If m_PrintFileTypeExt Is Nothing Then m_PrintFileTypeExt = String.Empty
        End Sub

        ''' <summary>
        ''' A description or extension missing from the payload arrives as Nothing and is replaced
        ''' by String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PrintFileTypeDescription Is Nothing Then m_PrintFileTypeDescription = String.Empty
            If m_PrintFileTypeExt Is Nothing Then m_PrintFileTypeExt = String.Empty
        End Sub
    End Class
End Namespace
