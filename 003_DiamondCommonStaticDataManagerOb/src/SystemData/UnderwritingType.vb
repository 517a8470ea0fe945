' Underwriting type lookup entry: the inherited description plus a byte-sized id. Its
' object-specific load hook reads the id from the "underwritingtype_id" column.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class UnderwritingType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

    <DataMember(Name:="UnderwritingTypeId")> Private m_UnderwritingTypeId As Byte

#End Region

#Region "Properties"

    Public Property UnderwritingTypeId() As Byte
      Get
        Return m_UnderwritingTypeId
      End Get
      Set(ByVal value As Byte)
        m_UnderwritingTypeId = value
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

      ' CByte needs a value from 0 to 255: a larger or negative id throws OverflowException, a
      ' fractional one is rounded, and DBNull cannot be converted.
      UnderwritingTypeId = CByte(dr("underwritingtype_id"))

    End Sub

#End Region

  End Class

End Namespace
