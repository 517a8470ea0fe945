Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Process.SR2226

    ''' <summary>
    ''' Import and export settings for one SR2226 account, keyed by sr2226account_id. The rules on
    ''' them are in Policy.SR2226.Extensions.Validate.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "SR2226AccountConfig", "", {"sr2226account_id"})>
    Public Class AccountConfiguration
        Inherits InsTableObject

#Region " Fields "
        ''' <summary>
        ''' This is the only key column named in the DataTable attribute. As an Integer, an id of 0
        ''' is omitted under EmitDefaultValue:=False and reads back as 0, so an unset id and a zero
        ''' id look the same on the wire.
        ''' </summary>
        <DataField("sr2226account_id"), DataMember(Name:="SR2226AccountId", EmitDefaultValue:=False)>
        Protected m_SR2226AccountId As Integer

        ''' <summary>
        ''' The String.Empty initializers on this field and the next three run only on normal
        ''' construction. The deserializer skips them, which is why OnDeserializedMethod turns
        ''' Nothing back into "" for these same four fields.
        ''' </summary>
        <DataField("export_directory"), DataMember(Name:="ExportDirectory", EmitDefaultValue:=False)>
        Protected m_ExportDirectory As String = String.Empty

        <DataField("import_directory"), DataMember(Name:="ImportDirectory", EmitDefaultValue:=False)>
        Protected m_ImportDirectory As String = String.Empty

        <DataField("import_filename"), DataMember(Name:="ImportFileName", EmitDefaultValue:=False)>
        Protected m_ImportFileName As String = String.Empty

        <DataField("rejected_filename"), DataMember(Name:="RejectedFileName", EmitDefaultValue:=False)>
        Protected m_RejectedFileName As String = String.Empty

        ''' <summary>
        ''' The serialization hooks do not touch this field, since they handle only the four
        ''' strings. A value of 0 is simply omitted and reads back as 0.
        ''' </summary>
        <DataField("importformattype_id"), DataMember(Name:="ImportFormatTypeId", EmitDefaultValue:=False)>
        Protected m_ImportFormatTypeId As Integer

#End Region

#Region " Properties "
        Public Property SR2226AccountId() As Integer
            Get
                Return m_SR2226AccountId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SR2226AccountId, value, "SR2226AccountId")
            End Set
        End Property

        Public Property ExportDirectory() As String
            Get
                Return m_ExportDirectory
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExportDirectory, value, "ExportDirectory")
            End Set
        End Property

        Public Property ImportDirectory() As String
            Get
                Return m_ImportDirectory
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportDirectory, value, "ImportDirectory")
            End Set
        End Property

        Public Property ImportFileName() As String
            Get
                Return m_ImportFileName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportFileName, value, "ImportFileName")
            End Set
        End Property

        Public Property RejectedFileName() As String
            Get
                Return m_RejectedFileName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RejectedFileName, value, "RejectedFileName")
            End Set
        End Property

        Public Property ImportFormatTypeId() As Integer
            Get
                Return m_ImportFormatTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ImportFormatTypeId, value, "ImportFormatTypeId")
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Blank strings go out as Nothing, so EmitDefaultValue:=False leaves them out; they read back as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Worked case: an ExportDirectory of "  " becomes Nothing here and is left out of the
            ' payload. It returns to "" in OnSerializedMethod, and the receiver's
            ' OnDeserializedMethod also yields "", so the spaces are lost on both sides. Because
            ' IsNullOrWhiteSpace also matches Nothing, a field that was Nothing ends up as ""
            ' after serialization.
            If String.IsNullOrWhiteSpace(m_ExportDirectory) Then m_ExportDirectory = Nothing
            If String.IsNullOrWhiteSpace(m_ImportDirectory) Then m_ImportDirectory = Nothing
            If String.IsNullOrWhiteSpace(m_ImportFileName) Then m_ImportFileName = Nothing
            If String.IsNullOrWhiteSpace(m_RejectedFileName) Then m_RejectedFileName = Nothing
        End Sub

        ''' <summary>
        ''' The four fields here must mirror the four nulled in OnSerializingMethod. A field added
        ''' there but not here would be left as Nothing on this object after every serialization.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ExportDirectory Is Nothing Then m_ExportDirectory = String.Empty
            If m_ImportDirectory Is Nothing Then m_ImportDirectory = String.Empty
            If m_ImportFileName Is Nothing Then m_ImportFileName = String.Empty
            If m_RejectedFileName Is Nothing Then m_RejectedFileName = String.Empty
        End Sub

        ''' <summary>
        ''' This also covers a payload that carries an explicit null for one of these members, so
        ''' the getters return "" rather than Nothing after any deserialization.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ExportDirectory Is Nothing Then m_ExportDirectory = String.Empty
            If m_ImportDirectory Is Nothing Then m_ImportDirectory = String.Empty
            If m_ImportFileName Is Nothing Then m_ImportFileName = String.Empty
            If m_RejectedFileName Is Nothing Then m_RejectedFileName = String.Empty
        End Sub
#End Region
    End Class

End Namespace
