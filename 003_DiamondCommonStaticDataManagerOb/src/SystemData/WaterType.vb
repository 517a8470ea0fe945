' Water type entry: the inherited description plus an integer id, which the object-specific load
' hook reads from the "watertype_id" column.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WaterType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

#End Region

#Region "Properties"

    <DataMember(Name:="WaterTypeId")> Private m_WaterTypeId As Int32
    Public Property WaterTypeId() As Integer
      Get
        Return m_WaterTypeId
      End Get
      Set(ByVal value As Integer)
        m_WaterTypeId = value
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
      ' CInt throws on DBNull and rounds a fractional value to the nearest even integer, so 2.5
      ' becomes 2.
      WaterTypeId = CInt(dr("watertype_id"))
    End Sub

#End Region

  End Class

End Namespace
