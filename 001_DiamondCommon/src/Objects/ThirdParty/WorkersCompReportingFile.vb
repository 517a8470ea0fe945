' Represents one workers' comp reporting file record. It holds the company, reporting quarter and
' year, submission identifiers and dates, record count and status. It also carries a FilePath,
' InterfaceConfigId and StringBuilder Buffer that have no DataField column. It owns a collection
' of claimant jurisdiction state children, created lazily and registered by name with accessor
' lambdas in the Children property. The KnownType attribute lists that child type for the
' DataContractSerializer. The hooks clear blank strings and empty InsDateTime values before a
' write so EmitDefaultValue:=False omits them, then restore empty values after the write and after
' a read.
Imports System.Text
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "WorkersCompReportingFile")>
    <DataTable("Connection_Company", "WorkersCompReportingFile", "workerscompreportingfile_id", "workerscompreportingfile_id")>
    <KnownType(GetType(WorkersCompReportingFileClaimantJurisdictionState))>
    Partial Public Class WorkersCompReportingFile
        Inherits InsTableObject

#Region "Private Variables"

        ''' <summary>
        ''' The WorkersCompReportingFileId getter creates this field on first read. While it is
        ''' still Nothing, it is left out of the serialized output.
        ''' </summary>
        <DataField("workerscompreportingfile_id")> <DataMember(Name:="WorkersCompReportingFileId", EmitDefaultValue:=False)> Protected m_WorkersCompReportingFileId As IdValue
        <DataField("company_id")> <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As Integer
        <DataField("file_name")> <DataMember(Name:="FileName", EmitDefaultValue:=False)> Protected m_FileName As String = String.Empty
        ''' <summary>
        ''' ReportingQuarter, ReportingYear and SubmissionFileTypeCode are Private, unlike the
        ''' Protected fields around them. A derived class can change them only through their
        ''' properties. Byte holds 0 to 255.
        ''' </summary>
        <DataField("reporting_quarter")> <DataMember(Name:="ReportingQuarter", EmitDefaultValue:=False)> Private m_ReportingQuarter As Byte
        ''' <summary>
        ''' Short holds up to 32767. A year of 0, like a quarter of 0, equals the default value, so
        ''' EmitDefaultValue:=False omits it and it reads back as 0.
        ''' </summary>
        <DataField("reporting_year")> <DataMember(Name:="ReportingYear", EmitDefaultValue:=False)> Private m_ReportingYear As Short
        <DataField("submission_file_type_code")> <DataMember(Name:="SubmissionFileTypeCode", EmitDefaultValue:=False)> Private m_SubmissionFileTypeCode As String = String.Empty
        <DataField("submission_file_identifier")> <DataMember(Name:="SubmissionFileIdentifier", EmitDefaultValue:=False)> Protected m_SubmissionFileIdentifier As String = String.Empty
        <DataField("submission_datetime")> <DataMember(Name:="SubmissionDatetime", EmitDefaultValue:=False)> Protected m_SubmissionDatetime As InsDateTime
        <DataField("record_count")> <DataMember(Name:="RecordCount", EmitDefaultValue:=False)> Protected m_RecordCount As Integer
        <DataField("start_date")> <DataMember(Name:="StartDate", EmitDefaultValue:=False)> Protected m_StartDate As InsDateTime
        <DataField("end_date")> <DataMember(Name:="EndDate", EmitDefaultValue:=False)> Protected m_EndDate As InsDateTime
        <DataField("detailstatuscode_id")> <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> Protected m_DetailStatusCodeId As Integer
        <DataField("ncci_carrier_code")> <DataMember(Name:="NCCICarrierCode", EmitDefaultValue:=False)> Protected m_NCCICarrierCode As String = String.Empty
        <DataField("is_transactional")> <DataMember(Name:="IsTransactional", EmitDefaultValue:=False)> Protected m_IsTransactional As Boolean
        ''' <summary>
        ''' FilePath, InterfaceConfigId and Buffer carry a DataMember but no DataField. They travel
        ''' with the serialized object without a column name of their own.
        ''' </summary>
        <DataMember(Name:="FilePath", EmitDefaultValue:=False)> Protected m_FilePath As String = String.Empty
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> Protected m_InterfaceConfigId As Integer
        ''' <summary>
        ''' The field starts as a non-Nothing StringBuilder, so EmitDefaultValue:=False does not
        ''' drop it. An empty builder is still written.
        ''' </summary>
        <DataMember(Name:="Buffer", EmitDefaultValue:=False)> Protected m_Buffer As StringBuilder = New StringBuilder

        ''' <summary>
        ''' This is the cache behind the Children property. NonSerialized and the lack of a
        ''' DataMember keep it out of both binary and data contract output. After deserialization it
        ''' is Nothing, and the property rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of WorkersCompReportingFile)
#End Region

#Region "Public Properties"
        Public Property WorkersCompReportingFileId() As IdValue
            Get
                If (m_WorkersCompReportingFileId Is Nothing) Then m_WorkersCompReportingFileId = New IdValue
                ' The getter creates the IdValue lazily, so it never returns Nothing. Reading it
                ' leaves a value in the field that will then be serialized.
                Return m_WorkersCompReportingFileId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_WorkersCompReportingFileId, value, "WorkersCompReportingFileId", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FileName, value, "FileName", True)
            End Set
        End Property

        Public Property ReportingQuarter() As Byte
            Get
                Return m_ReportingQuarter
            End Get
            Set(value As Byte)
                SetFieldValue(Of Byte)(m_ReportingQuarter, value, "ReportingQuarter", True)
            End Set
        End Property

        Public Property ReportingYear() As Short
            Get
                Return m_ReportingYear
            End Get
            Set(value As Short)
                SetFieldValue(Of Short)(m_ReportingYear, value, "ReportingYear", True)
            End Set
        End Property

        Public Property SubmissionFileTypeCode() As String
            Get
                Return m_SubmissionFileTypeCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SubmissionFileTypeCode, value, "SubmissionFileTypeCode", True)
            End Set
        End Property

        Public Property SubmissionFileIdentifier() As String
            Get
                Return m_SubmissionFileIdentifier
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SubmissionFileIdentifier, value, "SubmissionFileIdentifier", True)
            End Set
        End Property

        Public Property SubmissionDatetime() As InsDateTime
            Get
                Return m_SubmissionDatetime
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_SubmissionDatetime, value, "SubmissionDatetime", True)
            End Set
        End Property

        Public Property RecordCount() As Integer
            Get
                Return m_RecordCount
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RecordCount, value, "RecordCount", True)
            End Set
        End Property

        Public Property StartDate() As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        Public Property EndDate() As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_EndDate, value, "EndDate", True)
            End Set
        End Property

        Public Property DetailStatusCodeId() As Integer
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
            End Set
        End Property

        Public Property NCCICarrierCode() As String
            Get
                Return m_NCCICarrierCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_NCCICarrierCode, value, "NCCICarrierCode", True)
            End Set
        End Property

        Public Property IsTransactional() As Boolean
            Get
                Return m_IsTransactional
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IsTransactional, value, "IsTransactional", True)
            End Set
        End Property

        Public Property FilePath() As String
            Get
                Return m_FilePath
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FilePath, value, "FilePath", True)
            End Set
        End Property

        Public Property InterfaceConfigId() As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_InterfaceConfigId, value, "InterfaceConfigId", True)
            End Set
        End Property

        Public Property Buffer() As StringBuilder
            Get
                ' Returns the field's own StringBuilder, not a copy. Append calls made by a caller
                ' change this object's buffer directly, without passing through SetFieldValue.
                Return m_Buffer
            End Get
            Set(value As StringBuilder)
                SetFieldValue(Of StringBuilder)(m_Buffer, value, "Buffer", True)
            End Set
        End Property

#End Region

#Region "Child Objects"

        ''' <summary>
        ''' The collection field stays Nothing until the property is first read or set. While it is
        ''' Nothing, it is left out of the serialized output.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkersCompReportingFileClaimantJurisdictionState", EmitDefaultValue:=False)>
        Protected m_WorkersCompReportingFileClaimantJurisdictionState As InsCollection(Of WorkersCompReportingFileClaimantJurisdictionState)
        <DataChild(GetType(WorkersCompReportingFileClaimantJurisdictionState))>
        Public Property WorkersCompReportingFileClaimantJurisdictionState() As InsCollection(Of WorkersCompReportingFileClaimantJurisdictionState)
            Get
                ' Creates an empty collection on first read, so the property never returns Nothing
                ' and callers can add items without a null check. After that read, the collection
                ' is part of the serialized output even if it is empty.
                If (m_WorkersCompReportingFileClaimantJurisdictionState Is Nothing) Then m_WorkersCompReportingFileClaimantJurisdictionState = New InsCollection(Of WorkersCompReportingFileClaimantJurisdictionState)
                Return m_WorkersCompReportingFileClaimantJurisdictionState
            End Get
            Set(value As InsCollection(Of WorkersCompReportingFileClaimantJurisdictionState))
                ' Unlike the scalar setters in this class, which all pass True, this setter passes
                ' False as the last SetFieldValue argument.
                SetFieldValue(Of InsCollection(Of WorkersCompReportingFileClaimantJurisdictionState))(m_WorkersCompReportingFileClaimantJurisdictionState, value, "WorkersCompReportingFileClaimantJurisdictionState", False)
            End Set
        End Property

#End Region

#Region "Children Helpers"

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance and kept in m_Children, so later reads return the same
                ' object.
                If (m_Children Is Nothing) Then
                    ' Passes MyBase.Children into the new helper before this class's own child
                    ' collection is added to it.
                    m_Children = New Children(Of WorkersCompReportingFile)(MyBase.Children)
                    ' Registers the child collection under the property's name. The getter lambda
                    ' reads through the property, so the collection is created if needed. The
                    ' setter lambda assigns through the property, and therefore through
                    ' SetFieldValue.
                    m_Children.Add(Of InsCollection(Of WorkersCompReportingFileClaimantJurisdictionState))(NameOf(WorkersCompReportingFileClaimantJurisdictionState), Function(x) x.WorkersCompReportingFileClaimantJurisdictionState, Sub(x, y) x.WorkersCompReportingFileClaimantJurisdictionState = y)
                End If

                Return m_Children
            End Get
        End Property

#End Region

#Region "Generated Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace-only strings become Nothing so they are omitted. For example, a
            ' FileName of only spaces is not written. FilePath is not cleared here, so a blank
            ' FilePath is still emitted as an empty string.
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
            If String.IsNullOrWhiteSpace(m_SubmissionFileTypeCode) Then m_SubmissionFileTypeCode = Nothing
            If String.IsNullOrWhiteSpace(m_SubmissionFileIdentifier) Then m_SubmissionFileIdentifier = Nothing
            ' The three InsDateTime fields get the same treatment through their own IsEmpty and
            ' SetToNothing methods, so empty dates are kept out of the payload.
            If m_SubmissionDatetime.IsEmpty() Then m_SubmissionDatetime.SetToNothing()
            If m_StartDate.IsEmpty() Then m_StartDate.SetToNothing()
            If m_EndDate.IsEmpty() Then m_EndDate.SetToNothing()
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After the write, Nothing goes back to String.Empty. A FileName of two spaces is
            ' therefore left as String.Empty on the sending side.
            If (m_FileName Is Nothing) Then m_FileName = String.Empty
            If (m_SubmissionFileTypeCode Is Nothing) Then m_SubmissionFileTypeCode = String.Empty
            If (m_SubmissionFileIdentifier Is Nothing) Then m_SubmissionFileIdentifier = String.Empty
            ' IsNothing and SetToEmpty reverse the date change made before the write, so an empty
            ' date is empty again in memory once serialization finishes.
            If m_SubmissionDatetime.IsNothing() Then m_SubmissionDatetime.SetToEmpty()
            If m_StartDate.IsNothing() Then m_StartDate.SetToEmpty()
            If m_EndDate.IsNothing() Then m_EndDate.SetToEmpty()
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The DataContractSerializer does not run field initializers, so strings absent from
            ' the payload arrive as Nothing. They are set to String.Empty here.
            If (m_FileName Is Nothing) Then m_FileName = String.Empty
            If (m_SubmissionFileTypeCode Is Nothing) Then m_SubmissionFileTypeCode = String.Empty
            If (m_SubmissionFileIdentifier Is Nothing) Then m_SubmissionFileIdentifier = String.Empty
            ' Dates that the sender set to Nothing as empty are returned to their empty state
            ' here, matching the sender's in-memory value.
            If m_SubmissionDatetime.IsNothing() Then m_SubmissionDatetime.SetToEmpty()
            If m_StartDate.IsNothing() Then m_StartDate.SetToEmpty()
            If m_EndDate.IsNothing() Then m_EndDate.SetToEmpty()
        End Sub

#End Region
    End Class

End Namespace
