' Versioned accident-free entry derived from the version object base. Its integer id is read from
' the "accidentfree_id" column by the object-specific load hook.
Namespace VersionData
  <Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class AccidentFree
    Inherits GenericVersionObject

#Region "Member Variables"

    <Runtime.Serialization.DataMember(Name:="AccidentFreeId")> Private m_AccidentFreeId As Int32

#End Region

#Region "Properties"

    Public Property AccidentFreeId() As Int32
      Get
        Return m_AccidentFreeId
      End Get
      Set(ByVal value As Int32)
        m_AccidentFreeId = value
      End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub

    Public Sub New(ByVal drv As DataRowView)
      ' Passes the DataRowView itself to the base, whereas the system data classes pass drv.Row.
      MyBase.New(drv)
    End Sub

    Public Sub New(ByVal dr As DataRow)
      MyBase.New(dr)
    End Sub

#End Region

#Region "DataBase Functions"

    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)
      AccidentFreeId = CInt(dr("accidentfree_id"))

    End Sub

#End Region

  End Class

End Namespace
