' Wing type entry: the inherited description plus an integer id, which the object-specific load
' hook takes from the "wingtype_id" column.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WingType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

#End Region

#Region "Properties"

    ''' <summary>
    ''' Serialized as "wingtypeId" with a lowercase first letter, so consumers of the data contract
    ''' must use that exact member name.
    ''' </summary>
    <DataMember(Name:="wingtypeId")> Private m_WingTypeId As Int32
    Public Property WingTypeId() As Integer
      Get
        Return m_WingTypeId
      End Get
      Set(ByVal value As Integer)
        m_WingTypeId = value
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
      WingTypeId = CInt(dr("wingtype_id"))

    End Sub

#End Region

  End Class

End Namespace
