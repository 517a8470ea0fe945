' Versioned accidents and violations category entry with an integer id and an AcordCode string.
' The id column is required, and the code column is optional.
Namespace VersionData
  <Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class AccidentsViolationsCategory
    Inherits GenericVersionObject

#Region "Member Variables"

    <Runtime.Serialization.DataMember(Name:="AccidentsViolationsCategoryId")> Private m_AccidentsViolationsCategoryId As Int32
    <Runtime.Serialization.DataMember(Name:="AcordCode")> Private m_AcordCode As String

#End Region

#Region "Properties"

    Public Property AccidentsViolationsCategoryId() As Int32
      Get
        Return m_AccidentsViolationsCategoryId
      End Get
      Set(ByVal value As Int32)
        m_AccidentsViolationsCategoryId = value
      End Set
    End Property

    Public Property AcordCode() As String
      Get
        Return m_AcordCode
      End Get
      Set(ByVal Value As String)
        m_AcordCode = Value
      End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub

    Public Sub New(ByVal drv As DataRowView)
      ' Passes the DataRowView itself, not its Row, to the version object base.
      MyBase.New(drv)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub

#End Region

#Region "DataBase Functions"

    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)

      AccidentsViolationsCategoryId = CInt(dr("accidentsviolationscategory_id"))

      ' A row without "acord_code" gives an empty code rather than Nothing. With the column
      ' present, ToString also turns DBNull into an empty string, so AcordCode holds a string
      ' after any load.
      If dr.Table.Columns.Contains("acord_code") Then
        AcordCode = dr("acord_code").ToString
      Else
        AcordCode = String.Empty
      End If

    End Sub

#End Region

  End Class

End Namespace
