' Wraps an automatic increase entry of version data whose only own value is an integer id;
' everything else, including how the DataRow constructors fill shared fields, lives in
' GenericVersionObject.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class AutomaticIncrease
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="AutomaticIncreaseId")> _
    Private m_AutomaticIncreaseId As Integer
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
        ' The column must exist and hold a non-null number. A missing column makes the DataRow
        ' indexer throw, and DBNull makes CType throw.
        AutomaticIncreaseId = CType(dr("automaticincrease_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property AutomaticIncreaseId() As Integer
        Get
            Return m_AutomaticIncreaseId
        End Get
        Set(ByVal Value As Integer)
            m_AutomaticIncreaseId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
