' RCV/ACV type entry that pairs an integer id and a string code with the inherited description.
' The load hook reads both from required columns.
Imports System.Runtime.Serialization

Namespace SystemData
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class XactwareRcvAcvType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

    <DataMember(Name:="XactwareRcvAcvTypeId")> Private m_XactwareRcvAcvTypeId As Int32

    ''' <summary>
    ''' Initialised to an empty string, so Code is not Nothing on a new instance before any load.
    ''' </summary>
    <DataMember(Name:="Code")> Private m_Code As String = String.Empty

#End Region

#Region "Properties"

    Public Property XactwareRcvAcvTypeId() As Int32
      Get
        Return m_XactwareRcvAcvTypeId
      End Get
      Set(ByVal value As Int32)
        m_XactwareRcvAcvTypeId = value
      End Set
    End Property

    Public Property Code() As String
      Get
        Return m_Code
      End Get
      Set(ByVal Value As String)
        m_Code = Value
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

      XactwareRcvAcvTypeId = CInt(dr("xactwarercvacvtype_id"))
      ' ToString turns DBNull into an empty string, matching the empty default set by the
      ' initializer.
      Code = dr("code").ToString

    End Sub

#End Region

  End Class

End Namespace
