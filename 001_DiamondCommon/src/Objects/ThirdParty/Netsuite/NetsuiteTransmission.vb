' Records one transmission: the XML sent and received, type and status ids, an error code and
' description, and a success flag, keyed by a transmission id. Each field maps to a data-contract
' member and a column, and setters go through the inherited SetFieldValue. The four string fields
' are blanked to Nothing before writing so they are left out. They are restored to String.Empty
' after writing and after reading, so after any round trip the properties return empty strings
' rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.Netsuite

    ''' <summary>
    ''' Netsuite transmission object
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "NetsuiteTransmission", "netsuitetransmission_id", "netsuitetransmission_id")> _
     Public Class NetsuiteTransmission
        Inherits InsObject

#Region " Class Data "

        ''' <summary>
        ''' The field itself can be Nothing; the property getter replaces Nothing with a new IdValue
        ''' on first access.
        ''' </summary>
        <DataMember(Name:="NetsuiteTransmissionId", EmitDefaultValue:=False), _
         DataField("netsuitetransmission_id")> _
        Protected m_NetsuiteTransmissionId As IdValue

        ''' <summary>
        ''' Private, unlike the protected fields around it, so derived classes reach it only through
        ''' ThirdPartyTypeId; a value of 0 is omitted from the output.
        ''' </summary>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False), _
         DataField("thirdpartytype_id")> _
        Private m_ThirdPartyTypeId As Int32

        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False), _
         DataField("thirdpartystatus_id")> _
        Private m_ThirdPartyStatusId As Int32

        ''' <summary>
        ''' No initializer, so ExportXML, ImportXML and ErrorCode return Nothing on a new instance
        ''' until assigned or serialized, whereas ErrorDscr starts as String.Empty.
        ''' </summary>
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False), _
         DataField("export_xml")> _
        Protected m_ExportXML As String

        <DataMember(Name:="ImportXML", EmitDefaultValue:=False), _
         DataField("import_xml")> _
        Protected m_ImportXML As String

        <DataMember(Name:="ErrorCode", EmitDefaultValue:=False), _
         DataField("error_code")> _
        Protected m_ErrorCode As String

        ''' <summary>
        ''' The property name uses Dscr while the column is error_desc; the mapping comes from this
        ''' attribute, not from the name.
        ''' </summary>
        <DataMember(Name:="ErrorDscr", EmitDefaultValue:=False), _
         DataField("error_desc")> _
        Protected m_ErrorDscr As String = String.Empty

        ''' <summary>
        ''' False is the default, so an unsuccessful result is omitted from the output and read back
        ''' as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False), _
         DataField("success")> _
        Protected m_Success As Boolean

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Value of m_NetsuiteTransmissionId
        ''' </summary>
        Public Property NetsuiteTransmissionId() As IdValue
            Get
                ' Lazily creates the id so the getter does not return Nothing; the setter still
                ' passes whatever value it is given to SetFieldValue.
                If m_NetsuiteTransmissionId Is Nothing Then m_NetsuiteTransmissionId = New IdValue
                Return m_NetsuiteTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_NetsuiteTransmissionId, value, "NetsuiteTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of m_ThirdPartyTypeId
        ''' </summary>
        Public Property ThirdPartyTypeId() As Int32
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of m_ThirdPartyStatusId
        ''' </summary>
        Public Property ThirdPartyStatusId() As Int32
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of m_ExportXML
        ''' </summary>
        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set(value As String)
                SetFieldValue(m_ExportXML, value, "ExportXML", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of m_ImportXML
        ''' </summary>
        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set(value As String)
                SetFieldValue(m_ImportXML, value, "ImportXML", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of m_ErrorCode
        ''' </summary>
        Public Property ErrorCode() As String
            Get
                Return m_ErrorCode
            End Get
            Set(value As String)
                SetFieldValue(m_ErrorCode, value, "ErrorCode", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of ErrorDscr
        ''' </summary>
        Public Property ErrorDscr() As String
            Get
                Return m_ErrorDscr
            End Get
            Set(value As String)
                SetFieldValue(m_ErrorDscr, value, "ErrorDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of m_Success
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Success, value, "Success", True)
            End Set
        End Property

#End Region

#Region "Serialization Routines"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' XML fields that are blank are dropped the same way as short strings; for example an
            ' ImportXML holding only a newline is not written and afterwards holds an empty
            ' string.
            If String.IsNullOrWhiteSpace(m_ExportXML) Then m_ExportXML = Nothing
            If String.IsNullOrWhiteSpace(m_ImportXML) Then m_ImportXML = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode) Then m_ErrorCode = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorDscr) Then m_ErrorDscr = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after the write completes and puts back String.Empty for each field cleared
            ' above, including fields that were Nothing from the start.
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
            If m_ErrorDscr Is Nothing Then m_ErrorDscr = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Same restoration after reading, since absent members are left as Nothing when
            ' constructors and initializers are skipped.
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
            If m_ErrorDscr Is Nothing Then m_ErrorDscr = String.Empty
        End Sub

#End Region

    End Class


End Namespace
