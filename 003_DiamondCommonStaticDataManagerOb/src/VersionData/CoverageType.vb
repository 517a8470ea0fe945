' Holds a coverage type id, an upload description and a disable-limit flag, all read from a
' DataRow by the override below. The constructors forward to GenericVersionObject, and
' serialization goes through the DataMember-tagged fields.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CoverageType
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageTypeId")> _
    Private m_CoverageTypeId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="UploadDescription")> _
    Private m_UploadDescription As String
    <System.Runtime.Serialization.DataMemberAttribute(Name:="IsDisableLimit")> _
    Private m_IsDisableLimit As Boolean

#Region " Public Constructors "
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

#Region " Public LoadObjectSpecificFromDataRow "
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        CoverageTypeId = dr("coveragetype_id")
        ' ToString turns a DBNull description into an empty string, so this is the only column
        ' here that tolerates nulls. The id and flag columns throw InvalidCastException on DBNull.
        UploadDescription = dr("upload_dscr").toString
        ' The implicit Boolean conversion passes a bit column through unchanged, and it maps a
        ' numeric column's 0 to False and any other number to True.
        IsDisableLimit = dr("is_disable_limit")
    End Sub
#End Region

#Region " Public Properties "
    Public Property CoverageTypeId() As Integer
        Get
            Return m_CoverageTypeId
        End Get
        Set(ByVal value As Integer)
            m_CoverageTypeId = value
        End Set
    End Property
    Public Property UploadDescription() As String
        Get
            Return m_UploadDescription
        End Get
        Set(ByVal value As String)
            m_UploadDescription = value
        End Set
    End Property
    Public Property IsDisableLimit() As Boolean
        Get
            Return m_IsDisableLimit
        End Get
        Set(ByVal value As Boolean)
            m_IsDisableLimit = value
        End Set
    End Property
#End Region

End Class
End Namespace
