' Desk adjuster type entry: the inherited description plus an integer id, which the
' object-specific load hook reads from the "xactwaredeskadjustertype_id" column.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class XactwareDeskAdjusterType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

    <DataMember(Name:="XactwareDeskAdjusterTypeId")> Private m_XactwareDeskAdjusterTypeId As Int32

#End Region

#Region "Properties"

    Public Property XactwareDeskAdjusterTypeId() As Int32
      Get
        Return m_XactwareDeskAdjusterTypeId
      End Get
      Set(ByVal value As Int32)
        m_XactwareDeskAdjusterTypeId = value
      End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub

    Public Sub New(ByVal drv As DataRowView)
      MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub

#End Region

#Region "DataBase Functions"

    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)

      ' The column must exist, or the row indexer throws ArgumentException. A DBNull value makes
      ' CInt throw InvalidCastException.
      XactwareDeskAdjusterTypeId = CInt(dr("xactwaredeskadjustertype_id"))

    End Sub

#End Region

  End Class

End Namespace
