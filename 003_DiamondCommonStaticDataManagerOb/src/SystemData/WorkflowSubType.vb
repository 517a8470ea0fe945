' Workflow subtype entry that adds an integer id and an enabled flag to the description base. Its
' load hook reads the id, the description and the flag from required columns through Convert.
' Description is set through the property and so through SetFieldValue2.
Imports System.Runtime.Serialization

Namespace SystemData

  ''' <summary>
  ''' Represents the primary flow being used by Underwriting.
  ''' </summary>
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class WorkflowSubType
    Inherits GenericDescriptionSystemObject

#Region "Member Variables"

    <DataMember(Name:="WorkflowSubTypeId")> Private m_WorkflowSubTypeId As Int32

    <DataMember(Name:="Enabled")> Private m_Enabled As Boolean

#End Region

#Region "Properties"

    Public Property WorkflowSubTypeId() As Int32
      Get
        Return m_WorkflowSubTypeId
      End Get
      Set(ByVal value As Int32)
        m_WorkflowSubTypeId = value
      End Set
    End Property

    Public Property Enabled() As Boolean
      Get
        Return m_Enabled
      End Get
      Set(ByVal Value As Boolean)
        m_Enabled = Value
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

      WorkflowSubTypeId = Convert.ToInt32(dr("workflowsubtype_id"))
      ' Convert.ToString maps DBNull to an empty string. The "dscr" column must still exist, even
      ' though the inherited loader would accept "description".
      Description = Convert.ToString(dr("dscr"))
      ' A numeric column gives True for any non-zero value. DBNull throws rather than giving
      ' False.
      Enabled = Convert.ToBoolean(dr("enabled"))

    End Sub

#End Region

  End Class

End Namespace
