' Mirrors one company lockbox row as nine settable properties: integer ids, text values including
' a DLL name and two file paths, and three flags. Unlike most types here it derives from
' GenericSystemObject, and it keeps its description in its own CompanyLockboxDescription property.
' The constructors forward the row to the base. LoadObjectSpecificFromDataRow fills every property
' from its column through the setters.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization

Namespace SystemData.Accounting
  <Serializable()> _
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class CompanyLockbox
    Inherits GenericSystemObject

#Region "   Private Variables"
    <DataMember(Name:="CompanyLockboxId")> Private m_CompanyLockboxId As Integer
    ''' <summary>
    ''' Loaded from companylockbox_dscr and serialized under CompanyLockboxDescription.
    ''' </summary>
    <DataMember(Name:="CompanyLockboxDescription")> Private m_CompanyLockboxDescription As String
    <DataMember(Name:="CompanyDll")> Private m_CompanyDll As String
    <DataMember(Name:="UseCompanyCode")> Private m_UseCompanyCode As Boolean
    <DataMember(Name:="BillingCashInSourceId")> Private m_BillingCashInSourceId As Integer
    <DataMember(Name:="FormatMainId")> Private m_FormatMainId As Integer
    <DataMember(Name:="ErrorFilePath")> Private m_ErrorFilePath As String
    <DataMember(Name:="EODExportPath")> Private m_EODExportPath As String
    <DataMember(Name:="ProcessAtEOD")> Private m_ProcessAtEOD As Boolean
#End Region

#Region "   Constructors"
    Public Sub New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
      MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub
#End Region

#Region "   Private/Protected Methods"
    ''' <summary>
    ''' Assigns in column order, so if a later column is missing or cannot be converted, the
    ''' exception leaves the earlier properties already set. Text columns use ToString and accept
    ''' DBNull, while Convert.ToInt32 and Convert.ToBoolean throw InvalidCastException on it.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
      CompanyLockboxId = Convert.ToInt32(dr("companylockbox_id"))
      CompanyLockboxDescription = dr("companylockbox_dscr").ToString()
      CompanyDll = dr("company_dll").ToString()
      ' Convert.ToBoolean maps a numeric use_company_code of 0 to False and any non-zero value,
      ' say 1, to True. A text value of 1 throws FormatException.
      UseCompanyCode = Convert.ToBoolean(dr("use_company_code"))
      BillingCashInSourceId = Convert.ToInt32(dr("billingcashinsource_id"))
      FormatMainId = Convert.ToInt32(dr("formatmain_id"))
      ' Both paths are kept as the stored text; nothing here checks that they exist.
      ErrorFilePath = dr("error_file_path").ToString()
      EODExportPath = dr("eod_export_path").ToString()
      ' Same Boolean rules as use_company_code: 0 is False and non-zero is True.
      ProcessAtEOD = Convert.ToBoolean(dr("process_at_eod"))
    End Sub
#End Region

#Region "   Public Properites"
    Public Property CompanyLockboxId() As Integer
      Get
        Return m_CompanyLockboxId
      End Get
      Set(ByVal value As Integer)
        ' Visual Basic identifiers are case-insensitive, so m_companyLockboxId is the same field
        ' as m_CompanyLockboxId.
        m_companyLockboxId = value
      End Set
    End Property

    Public Property CompanyLockboxDescription() As String
      Get
        Return m_CompanyLockboxDescription
      End Get
      Set(ByVal value As String)
        m_CompanyLockboxDescription = value
      End Set
    End Property

    Public Property CompanyDll() As String
      Get
        Return m_CompanyDll
      End Get
      Set(ByVal value As String)
        m_CompanyDll = value
      End Set
    End Property

    Public Property UseCompanyCode() As Boolean
      Get
        Return m_UseCompanyCode
      End Get
      Set(ByVal value As Boolean)
        m_UseCompanyCode = value
      End Set
    End Property

    Public Property BillingCashInSourceId() As Integer
      Get
        Return m_BillingCashInSourceId
      End Get
      Set(ByVal value As Integer)
        m_BillingCashInSourceId = value
      End Set
    End Property

    Public Property FormatMainId() As Integer
      Get
        Return m_FormatMainId
      End Get
      Set(ByVal value As Integer)
        m_FormatMainId = value
      End Set
    End Property

    Public Property ErrorFilePath() As String
      Get
        Return m_ErrorFilePath
      End Get
      Set(ByVal value As String)
        m_ErrorFilePath = value
      End Set
    End Property

    Public Property EODExportPath() As String
      Get
        Return m_EODExportPath
      End Get
      Set(ByVal value As String)
        m_EODExportPath = value
      End Set
    End Property

    Public Property ProcessAtEOD() As Boolean
      Get
        Return m_ProcessAtEOD
      End Get
      Set(ByVal value As Boolean)
        m_ProcessAtEOD = value
      End Set
    End Property

#End Region
  End Class
End Namespace
