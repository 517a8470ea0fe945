' Maps a ClaimOffice row onto a data-contract object that inherits from ClaimEntity rather than
' InsObject. Its properties read fields directly and write through the inherited SetFieldValue.
' The serialization callbacks cover only the four string fields. Before writing, blank ones are
' turned into Nothing so EmitDefaultValue:=False omits them, and any that are Nothing are set to
' empty after writing and after reading. OfficeAddressLink and OfficeNameLink map the same
' claimoffice_id column that identifies this class.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Namespace Objects.Claims
    ''' <summary>
    ''' The class is named Office but its table and data-contract name are ClaimOffice, so
    ''' serialized data and the database use ClaimOffice while code uses Office.
    ''' </summary>
    <DataTable("connection_company", "ClaimOffice", "claimoffice_id", {"claimoffice_id"})> _
   <DataContract(Name:="ClaimOffice", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
   <Serializable()> _
    Public Class Office : Inherits ClaimEntity
#Region " Properties "
        <DataField("claimoffice_id")> _
      <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)> _
      Protected m_ClaimOfficeId As Integer
        Public Property ClaimOfficeId() As Integer
            Get
                Return m_ClaimOfficeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimOfficeId, value, "ClaimOfficeId", True)
            End Set
        End Property

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' DefaultOffice and Enabled are independent Booleans. Nothing in this class limits how
        ''' many offices carry DefaultOffice = True, and a False value is not written because of
        ''' EmitDefaultValue:=False.
        ''' </summary>
        <DataField("default_office")> _
   <DataMember(Name:="DefaultOffice", EmitDefaultValue:=False)> _
   Protected m_DefaultOffice As Boolean
        Public Property DefaultOffice() As Boolean
            Get
                Return m_DefaultOffice
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DefaultOffice, value, "DefaultOffice", True)
            End Set
        End Property

        <DataField("enabled")> _
    <DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
    Protected m_Enabled As Boolean
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Enabled, value, "Enabled", True)
            End Set
        End Property

        <DataField("medicare_claimoffice_code")> _
     <DataMember(Name:="MedicareClaimOfficeCode", EmitDefaultValue:=False)> _
     Protected m_MedicareClaimOfficeCode As String
        Public Property MedicareClaimOfficeCode() As String
            Get
                Return m_MedicareClaimOfficeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MedicareClaimOfficeCode, value, "MedicareClaimOfficeCode", True)
            End Set
        End Property

        <DataField("iso_office_code")> _
     <DataMember(Name:="ISOOfficeCode", EmitDefaultValue:=False)> _
     Protected m_ISOOfficeCode As String
        Public Property ISOOfficeCode() As String
            Get
                Return m_ISOOfficeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOOfficeCode, value, "ISOOfficeCode", True)
            End Set
        End Property

        ''' <summary>
        ''' Despite the Id suffix, this is a string mapped to the xactanalysis_queue_identifier
        ''' column, so it is handled as text, blanked and restored by the callbacks, unlike the
        ''' integer Id properties.
        ''' </summary>
        <DataField("xactanalysis_queue_identifier")> _
     <DataMember(Name:="XactAnalysisQueueId", EmitDefaultValue:=False)> _
     Protected m_XactAnalysisQueueId As String
        Public Property XactAnalysisQueueId() As String
            Get
                Return m_XactAnalysisQueueId
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_XactAnalysisQueueId, value, "XactAnalysisQueueId", True)
            End Set
        End Property

        ''' <summary>
        ''' XactwareDeskAdjusterTypeId and CompanyId are integers, so the callbacks below leave them
        ''' alone; a 0 value is omitted on output and reads back as 0.
        ''' </summary>
        <DataField("xactwaredeskadjustertype_id")> _
     <DataMember(Name:="XactwareDeskAdjusterTypeId", EmitDefaultValue:=False)> _
        Protected m_XactwareDeskAdjusterTypeId As Integer
        Public Property XactwareDeskAdjusterTypeId() As Integer
            Get
                Return m_XactwareDeskAdjusterTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_XactwareDeskAdjusterTypeId, value, "XactwareDeskAdjusterTypeId", True)
            End Set
        End Property

        <DataField("company_id")> _
     <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property
#End Region

#Region " Serialization "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each of the four string fields is blanked independently, so an office with
            ' Description "Main" and the three code strings empty serializes just the Description
            ' member among its strings.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MedicareClaimOfficeCode) Then
                m_MedicareClaimOfficeCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ISOOfficeCode) Then
                m_ISOOfficeCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_XactAnalysisQueueId) Then
                m_XactAnalysisQueueId = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes OnSerializingMethod after writing; without it the in-memory office would keep
            ' Nothing in any string field that was blank, where callers expect empty strings.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_MedicareClaimOfficeCode Is Nothing Then
                m_MedicareClaimOfficeCode = String.Empty
            End If
            If m_ISOOfficeCode Is Nothing Then
                m_ISOOfficeCode = String.Empty
            End If
            If m_XactAnalysisQueueId Is Nothing Then
                m_XactAnalysisQueueId = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Applies the same empty-string rule to data just read, since members left out of the
            ' stream arrive as Nothing.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_MedicareClaimOfficeCode Is Nothing Then
                m_MedicareClaimOfficeCode = String.Empty
            End If
            If m_ISOOfficeCode Is Nothing Then
                m_ISOOfficeCode = String.Empty
            End If
            If m_XactAnalysisQueueId Is Nothing Then
                m_XactAnalysisQueueId = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
