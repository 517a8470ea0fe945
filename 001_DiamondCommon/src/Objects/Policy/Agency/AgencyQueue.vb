' Describes one link between an agency and a workflow queue, with the queue's type and a company,
' state and line-of-business key. It carries descriptive text for the queue and its type.
' Class-level attributes tie the object to a data table and name its key columns, while each field
' maps to its own column and contract member. Property setters route through the inherited
' SetFieldValue. The callbacks drop blank descriptions while writing and restore them as empty
' strings after writing and reading.
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

  ''' <summary>
  ''' The DataTable attribute lists agency_id, company_id, state_id and lob_id as its column set.
  ''' These are the agency field and the three integer fields below; workflowqueue_id is not among
  ''' them. Changing a column name in a field's DataField needs the matching change in this list.
  ''' </summary>
  <DataTable("Connection_Company", "AgencyQueue", "", New String() {"agency_id", "company_id", "state_id", "lob_id"})>
  <Serializable()>
  <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <DataFieldMissing("added_date")>
  Public Class AgencyQueue
    Inherits InsTableObject

#Region " Private Members "

        ''' <summary>
        ''' Some fields are Private and some Protected. Derived classes can reach the type, company,
        ''' state and line-of-business ids directly but must use properties for the rest.
        ''' </summary>
        <DataField("agency_id")>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyID", EmitDefaultValue:=False)>
        Private m_AgencyId As IdValue

        <DataField("workflowqueue_id")>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowQueueID", EmitDefaultValue:=False)>
        Private m_WorkflowQueueId As IdValue

        ''' <summary>
        ''' Both description fields pass an extra True argument to DataField that the id fields do
        ''' not. Keep that argument on them when copying the pattern.
        ''' </summary>
        <DataField("workflowqueue_dscr", True)>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowQueueDescription", EmitDefaultValue:=False)>
        Private m_WorkflowQueueDescription As String

        <DataField("workflowqueuetype_id")>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowQueueTypeId", EmitDefaultValue:=False)>
        Protected m_WorkflowQueueTypeId As Integer

        <DataField("workflowqueuetype_dscr", True)>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowQueueTypeDescription", EmitDefaultValue:=False)>
        Private m_WorkflowQueueTypeDescription As String

        ''' <summary>
        ''' CompanyId, StateId and LobId are plain integers. With EmitDefaultValue False, a 0 is
        ''' omitted and reads back as 0.
        ''' </summary>
        <DataField("company_id")>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        <DataField("state_id")>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <DataField("lob_id")>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The names passed to SetFieldValue are string literals. Here they use the property
        ''' spelling such as AgencyId, which differs from the contract member name AgencyID.
        ''' </summary>
        Public Property AgencyId() As IdValue
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_AgencyId, value, "AgencyId")
            End Set
        End Property

        Public Property WorkflowQueueId() As IdValue
            Get
                Return m_WorkflowQueueId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_WorkflowQueueId, value, "WorkflowQueueId")
            End Set
        End Property

        Public Property WorkflowQueueDescription() As String
            Get
                Return m_WorkflowQueueDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WorkflowQueueDescription, value, "WorkflowQueueDescription")
            End Set
        End Property

        Public Property WorkflowQueueTypeId As Integer
            Get
                Return m_WorkflowQueueTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WorkflowQueueTypeId, value, "WorkflowQueueTypeId")
            End Set
        End Property

        Public Property WorkflowQueueTypeDescription() As String
            Get
                Return m_WorkflowQueueTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WorkflowQueueTypeDescription, value, "WorkflowQueueTypeDescription")
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId")
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LobId, value, "LobId")
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        ''' <summary>
        ''' Before writing, a blank or whitespace-only description is set to Nothing so it is left
        ''' out of the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_WorkflowQueueDescription) Then m_WorkflowQueueDescription = Nothing
            If String.IsNullOrWhiteSpace(m_WorkflowQueueTypeDescription) Then m_WorkflowQueueTypeDescription = Nothing
        End Sub

        ''' <summary>
        ''' After writing, descriptions nulled above become String.Empty, so a value of "  " ends up
        ''' as "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_WorkflowQueueDescription Is Nothing Then m_WorkflowQueueDescription = String.Empty
            If m_WorkflowQueueTypeDescription Is Nothing Then m_WorkflowQueueTypeDescription = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, descriptions absent from the input are still Nothing, since no
        ''' constructor runs, and are set to "" so callers always see a non-null string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_WorkflowQueueDescription Is Nothing Then m_WorkflowQueueDescription = String.Empty
            If m_WorkflowQueueTypeDescription Is Nothing Then m_WorkflowQueueTypeDescription = String.Empty
        End Sub

#End Region

    End Class

End Namespace
