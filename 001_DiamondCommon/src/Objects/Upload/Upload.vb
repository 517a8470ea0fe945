' Holds one upload-process record: a policy id, an ACORD XML string and its file name, an error
' description, a status id, a DDU XML string and a compressed file as bytes. DataField ties each
' field to a column, and DataMember ties it to a wire name. Every setter goes through the
' inherited SetFieldValue. Three serialization callbacks keep the four string fields in step.
' Before a write, blank strings become Nothing, so EmitDefaultValue:=False drops them. After the
' write and after a read, Nothing becomes String.Empty again.
Option Strict On
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.Upload
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "UploadProcess", "uploadprocess_id", New String() {"uploadprocess_id"})>
    <DataFieldMissing(New String() {"valid_payment"})>
    Public Class Upload
        Inherits InsTableObject

        ''' <summary>
        ''' DataField gives the column and DataMember Name gives the wire name. Changing a Name
        ''' breaks payloads already written, while renaming the m_ field itself leaves the contract
        ''' as it was.
        ''' </summary>
        <DataField("uploadprocess_id")> <DataMember(Name:="UploadProcessId", EmitDefaultValue:=False)> Protected m_UploadProcessId As Integer
        <DataField("policy_id")> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        ''' <summary>
        ''' Has no initializer, unlike the file name and error fields, so AcordXML (and DDUXML)
        ''' return Nothing on a new object until a serialization callback sets them to String.Empty.
        ''' </summary>
        <DataField("acord_xml")> <DataMember(Name:="AcordXML", EmitDefaultValue:=False)> Protected m_AcordXML As String
        <DataField("acord_xml_filename")> <DataMember(Name:="AcordXMLFileName", EmitDefaultValue:=False)> Protected m_AcordXMLFileName As String = String.Empty
        <DataField("error_dscr")> <DataMember(Name:="ErrorDscr", EmitDefaultValue:=False)> Protected m_ErrorDscr As String = String.Empty
        <DataField("uploadprocessstatus_id")> <DataMember(Name:="UploadProcessStatusId", EmitDefaultValue:=False)> Protected m_UploadProcessStatusId As Integer
        <DataField("ddu_xml")> <DataMember(Name:="DDUXML", EmitDefaultValue:=False)> Protected m_DDUXML As String
        ''' <summary>
        ''' The callbacks leave this field alone. A Nothing array is omitted on write and is still
        ''' Nothing after a read. An empty array is not a default value, so it is written.
        ''' </summary>
        <DataField("xmlfile_compressed")> <DataMember(Name:="XMLFileCompressed", EmitDefaultValue:=False)> Protected m_XMLFileCompressed As Byte()

#Region " Properties "


        Public Property UploadProcessId() As Integer
            Get
                Return m_UploadProcessId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UploadProcessId, Value, "UploadProcessId", True)
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property AcordXML() As String
            Get
                Return (m_AcordXML)
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_AcordXML, Value, "AcordXML", True)
            End Set
        End Property

        Public Property AcordXMLFileName() As String
            Get
                Return (m_AcordXMLFileName)
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_AcordXMLFileName, Value, "AcordXMLFileName", True)
            End Set
        End Property

        Public Property [ErrorDscr]() As String
            Get
                Return (m_ErrorDscr)
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ErrorDscr, Value, "ErrorDscr", True)
            End Set
        End Property

        Public Property UploadProcessStatusId() As Integer
            Get
                Return m_UploadProcessStatusId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UploadProcessStatusId, Value, "UploadProcessStatusId", True)
            End Set
        End Property

        Public Property DDUXML() As String
            Get
                Return m_DDUXML
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DDUXML, value, "DDUXML", True)
            End Set
        End Property

        Public Property XMLFileCompressed() As Byte()
            Get
                Return (m_XMLFileCompressed)
            End Get
            Set(ByVal Value As Byte())
                SetFieldValue(m_XMLFileCompressed, Value, "XMLFileCompressed", True)
            End Set
        End Property
#End Region

#Region " Serialization "

        ''' <summary>
        ''' Example: when m_ErrorDscr is "   ", it is set to Nothing here and the member is omitted.
        ''' OnSerializedMethod then sets it to String.Empty, so the sender's object no longer holds
        ''' the spaces.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AcordXML) Then
                m_AcordXML = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AcordXMLFileName) Then
                m_AcordXMLFileName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ErrorDscr) Then
                m_ErrorDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DDUXML) Then
                m_DDUXML = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Must restore every field that OnSerializingMethod set to Nothing. A string handled there
        ''' with no matching line here would be left as Nothing in the sender's object after each
        ''' write.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_AcordXML Is Nothing Then
                m_AcordXML = String.Empty
            End If
            If m_AcordXMLFileName Is Nothing Then
                m_AcordXMLFileName = String.Empty
            End If
            If m_ErrorDscr Is Nothing Then
                m_ErrorDscr = String.Empty
            End If
            If m_DDUXML Is Nothing Then
                m_DDUXML = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members omitted from a payload arrive as Nothing, because deserialization does not run
        ''' field initializers. This step turns them into String.Empty, so a received object never
        ''' returns Nothing from these four properties.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_AcordXML Is Nothing Then
                m_AcordXML = String.Empty
            End If
            If m_AcordXMLFileName Is Nothing Then
                m_AcordXMLFileName = String.Empty
            End If
            If m_ErrorDscr Is Nothing Then
                m_ErrorDscr = String.Empty
            End If
            If m_DDUXML Is Nothing Then
                m_DDUXML = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
