' Describes one report as a serializable object, with its names, folder, display switches, enabled
' flag and two further ids. The DataRow and DataRowView constructors forward the row to
' GenericSystemObject, and the LoadObjectSpecificFromDataRow override copies eleven columns onto
' the properties. Data-contract serialization works on the private fields, so the property
' accessors do not run during it. Nothing here checks that ParentReportLevelId or DetailReportId
' match any other record.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Report
        Inherits GenericSystemObject

#Region " Member Variables "

        ''' <summary>
        ''' Until properties are set, a report built with the empty constructor has Nothing in every
        ''' String field, False in every Boolean and 0 in every Integer. A DataRow load gives empty
        ''' strings instead for null text columns.
        ''' </summary>
        <DataMember(Name:="ReportId")> Private m_ReportId As Integer
        <DataMember(Name:="ReportName")> Private m_ReportName As String
        <DataMember(Name:="ReportDisplayName")> Private m_ReportDisplayName As String
        <DataMember(Name:="ShowToolbar")> Private m_ShowToolbar As Boolean
        <DataMember(Name:="ReportFolder")> Private m_ReportFolder As String
        <DataMember(Name:="UseAllLob")> Private m_UseAllLob As Boolean
        <DataMember(Name:="Enabled")> Private m_Enabled As Boolean
        <DataMember(Name:="ParentReportLevelId")> Private m_ParentReportLevelId As Integer
        <DataMember(Name:="ShowParams")> Private m_ShowParams As Boolean
        <DataMember(Name:="SystemReportName")> Private m_SystemReportName As String
        <DataMember(Name:="DetailReportId")> Private m_DetailReportId As Integer

#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region " Private Methods & Functions "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Text columns go through ToString, so a DBNull name or folder becomes an empty
            ' string. The integer and Boolean columns have no such fallback: a DBNull in any of
            ' them makes CInt or Convert.ToBoolean throw InvalidCastException, so
            ' parent_reportlevel_id and detail_report_id need a numeric value in every row. A
            ' column missing from the row's table throws from DataRow.Item.
            ReportId = CInt(dr.Item("report_id"))
            ReportName = dr.Item("report_name").ToString
            ReportDisplayName = dr.Item("report_display_name").ToString
            ' Convert.ToBoolean passes a bit value through and maps a numeric one by a zero test:
            ' 0 gives False and any other number gives True.
            ShowToolbar = Convert.ToBoolean(dr.Item("show_toolbar"))
            ReportFolder = dr.Item("report_folder").ToString
            ' The column is usealllob, written without underscores unlike its neighbours, so the
            ' query must return it under that exact name.
            UseAllLob = Convert.ToBoolean(dr.Item("usealllob"))
            Enabled = Convert.ToBoolean(dr.Item("enabled"))
            ParentReportLevelId = CInt(dr.Item("parent_reportlevel_id"))
            ShowParams = Convert.ToBoolean(dr.Item("show_params"))
            SystemReportName = dr.Item("system_report_name").ToString
            DetailReportId = CInt(dr.Item("detail_report_id"))
        End Sub

#End Region

#Region " Public Properties "

        Public Property ReportId() As Integer
            Get
                Return m_ReportId
            End Get
            Set(ByVal Value As Integer)
                m_ReportId = Value
            End Set
        End Property

        Public Property ReportName() As String
            Get
                Return m_ReportName
            End Get
            Set(ByVal Value As String)
                m_ReportName = Value
            End Set
        End Property

        Public Property ReportDisplayName() As String
            Get
                Return m_ReportDisplayName
            End Get
            Set(ByVal Value As String)
                m_ReportDisplayName = Value
            End Set
        End Property

        Public Property ShowToolbar() As Boolean
            Get
                Return m_ShowToolbar
            End Get
            Set(ByVal Value As Boolean)
                m_ShowToolbar = Value
            End Set
        End Property

        Public Property ReportFolder() As String
            Get
                Return m_ReportFolder
            End Get
            Set(ByVal Value As String)
                m_ReportFolder = Value
            End Set
        End Property

        Public Property UseAllLob() As Boolean
            Get
                Return m_UseAllLob
            End Get
            Set(ByVal Value As Boolean)
                m_UseAllLob = Value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
            End Set
        End Property

        Public Property ParentReportLevelId() As Integer
            Get
                Return m_ParentReportLevelId
            End Get
            Set(ByVal Value As Integer)
                m_ParentReportLevelId = Value
            End Set
        End Property

        Public Property ShowParams() As Boolean
            Get
                Return m_ShowParams
            End Get
            Set(ByVal Value As Boolean)
                m_ShowParams = Value
            End Set
        End Property

        Public Property SystemReportName() As String
            Get
                Return m_SystemReportName
            End Get
            Set(ByVal Value As String)
                m_SystemReportName = Value
            End Set
        End Property

        Public Property DetailReportId() As Integer
            Get
                Return m_DetailReportId
            End Get
            Set(ByVal Value As Integer)
                m_DetailReportId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
