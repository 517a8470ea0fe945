' Describes a program type on top of ACORDGenericVersionObject, adding its own id, a category type
' id and a detail description. The row override reads all three from one row. The two ids need
' numeric, non-null values, while the description tolerates null.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ProgramType : Inherits ACORDGenericVersionObject

    <DataMember(Name:="ProgramTypeId")> Private m_ProgramTypeId As Integer
    <DataMember(Name:="CategoryTypeId")> Private m_CategoryTypeId As Integer
    <DataMember(Name:="DescriptionDetails")> Private m_DescriptionDetails As String

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        ProgramTypeId = dr("programtype_id")
        ' Links the program type to a category type by id only; no category object is loaded here.
        CategoryTypeId = dr("categorytype_id")
        ' Reads the dscr_details column, whose name differs from the property's. ToString turns
        ' DBNull into an empty string, so a database null loads as "" rather than Nothing.
        DescriptionDetails = dr("dscr_details").ToString
    End Sub


#Region "Properties"
    Public Property ProgramTypeId() As Integer
        Get
            Return m_ProgramTypeId
        End Get
        Set(ByVal Value As Integer)
            m_ProgramTypeId = Value
        End Set
    End Property

    Public Property CategoryTypeId() As Integer
        Get
            Return m_CategoryTypeId
        End Get
        Set(ByVal Value As Integer)
            m_CategoryTypeId = Value
        End Set
    End Property

    Public Property DescriptionDetails() As String
        Get
            Return m_DescriptionDetails
        End Get
        Set(ByVal Value As String)
            ' The value is assigned directly, so unlike a row load, setting Nothing here leaves
            ' the property Nothing.
            m_DescriptionDetails = Value
        End Set
    End Property

#End Region

End Class
End Namespace
