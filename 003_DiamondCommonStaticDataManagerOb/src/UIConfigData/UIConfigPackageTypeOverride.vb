' Pairs a package type id with a NewUIConfigPackageTypeId over a StartDate-to-EndDate range. The
' DataRow constructors use the inherited loaders, and the LoadObjectSpecificFromDataRow override
' copies the five columns into the five DataMember fields that contract serialization also
' carries. Nothing here applies the pairing or checks the dates; the object only holds the values.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace UIConfigData
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIConfigPackageTypeOverride
        Inherits UIConfigObjectBase

        <DataMember(Name:="UIConfigPackageTypeOverrideId")> _
        Private m_UIConfigPackageTypeOverrideId As Integer
        <DataMember(Name:="UIConfigPackageTypeId")> _
        Private m_UIConfigPackageTypeId As Integer
        ''' <summary>
        ''' Both ids are plain integers; nothing here prevents NewUIConfigPackageTypeId from
        ''' equaling UIConfigPackageTypeId.
        ''' </summary>
        <DataMember(Name:="NewUIConfigPackageTypeId")> _
        Private m_NewUIConfigPackageTypeId As Integer
        <DataMember(Name:="StartDate")> _
        Private m_StartDate As Date
        <DataMember(Name:="EndDate")> _
        Private m_EndDate As Date

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' The base parameterless constructor runs implicitly before the inherited
        ''' LoadFromDataRowView reads the row.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            LoadFromDataRowView(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            LoadFromDataRow(dr)
        End Sub 'New

        ''' <summary>
        ''' All five columns must be present and non-null, because CType to Integer and
        ''' Convert.ToDateTime each throw InvalidCastException on DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIConfigPackageTypeOverrideId = CType(dr("uiconfigpackagetypeoverride_id"), Integer)
            ' Convert.ToDateTime returns a DateTime column unchanged and parses a string column
            ' under the current culture, so the meaning of a text date depends on the thread
            ' culture.
            StartDate = Convert.ToDateTime(dr("start_date"))
            EndDate = Convert.ToDateTime(dr("end_date"))
            UIConfigPackageTypeId = CType(dr("uiconfigpackagetype_id"), Integer)
            NewUIConfigPackageTypeId = CType(dr("newuiconfigpackagetype_id"), Integer)
        End Sub 'LoadObjectSpecificFromDataRow

        Public Property UIConfigPackageTypeOverrideId() As Integer
            Get
                Return m_UIConfigPackageTypeOverrideId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageTypeOverrideId = value
            End Set
        End Property

        Public Property UIConfigPackageTypeId() As Integer
            Get
                Return m_UIConfigPackageTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageTypeId = value
            End Set
        End Property

        Public Property NewUIConfigPackageTypeId() As Integer
            Get
                Return m_NewUIConfigPackageTypeId
            End Get
            Set(ByVal value As Integer)
                m_NewUIConfigPackageTypeId = value
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Date)
                m_EndDate = value
            End Set
        End Property

    End Class
End Namespace
