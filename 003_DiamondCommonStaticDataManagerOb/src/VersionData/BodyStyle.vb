' Holds a body style id in version data. The class only forwards its constructors to
' GenericVersionObject and reads one column in its row-loading override.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BodyStyle
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BodyStyleId")>
    Private m_BodyStyleId As Integer
#End Region

#Region " Constructors "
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

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' Throws on DBNull or a missing bodystyle_id column, with no fallback like the optional
        ' columns in BodyType.
        BodyStyleId = CType(dr("bodystyle_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BodyStyleId() As Integer
        Get
            Return m_BodyStyleId
        End Get
        Set(ByVal Value As Integer)
            m_BodyStyleId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
