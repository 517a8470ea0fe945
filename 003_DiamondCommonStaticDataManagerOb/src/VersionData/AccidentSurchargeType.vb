' Versioned accident surcharge type entry on the version object base. Its integer id is taken from
' the "accidentsurchargetype_id" column in the load hook.
Namespace VersionData
  <Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class AccidentSurchargeType
    Inherits GenericVersionObject

#Region "Member Variables"

    <Runtime.Serialization.DataMember(Name:="AccidentSurchargeTypeId")> Private m_AccidentSurchargeTypeId As Int32

#End Region

#Region "Properties"

    Public Property AccidentSurchargeTypeId() As Int32
      Get
        Return m_AccidentSurchargeTypeId
      End Get
      Set(ByVal value As Int32)
        m_AccidentSurchargeTypeId = value
      End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub

    Public Sub New(ByVal drv As DataRowView)
      ' Hands the whole DataRowView to the base constructor rather than its Row.
      MyBase.New(drv)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub

#End Region

#Region "DataBase Functions"

    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)

      ' CInt throws on DBNull, so every loaded row must carry a value in this column.
      AccidentSurchargeTypeId = CInt(dr("accidentsurchargetype_id"))

    End Sub

#End Region

  End Class

End Namespace
