Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Contracts

Namespace WorkflowService.ApproveUnderwritingTask

    ''' <remarks>All members in the RequestData must be easy to understand by the clients, such as
    ''' Value = 25, rather than Value = 3.1455.
    ''' This prevents client services from making mistakes interpreting the data.</remarks>
	<System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The attribute is on the field, so the serializer sees Nothing and omits the member until
		''' the getter has been read. After that an empty collection exists and is no longer
		''' omitted.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
		Private m_WorkflowId As Microsoft.VisualBasic.Collection
		''' <summary>
		''' Get and Set WorkFlowId 
		''' </summary>
		Public Property WorkflowId() As Microsoft.VisualBasic.Collection
			Get
				' Creates the collection on first read, so callers can add items without a null
				' check. The getter never returns Nothing.
				If (Me.m_WorkflowId Is Nothing) Then
					Me.m_WorkflowId = New Microsoft.VisualBasic.Collection
				End If
				Return Me.m_WorkflowId
			End Get
			Set(ByVal value As Microsoft.VisualBasic.Collection)
				Me.m_WorkflowId = value
			End Set
		End Property

		''' <summary>
		''' A UserId, PolicyId or PolicyImageNum of 0 is omitted and arrives as 0.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="UserId", EmitDefaultValue:=False)> _
		Private m_UserId As Integer
		''' <summary>
		''' Get and Set UserId 
		''' </summary>
		Public Property UserId() As Integer
			Get
				Return Me.m_UserId
			End Get
			Set(ByVal value As Integer)
				Me.m_UserId = value
			End Set
		End Property
		''' <summary>
		''' The wire name is "PolicyId" while the field is m_Policy_Id. The DataMember Name keeps
		''' the contract independent of the field name.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_Policy_Id As Integer
		''' <summary>
		''' Get and Set PolicyId 
		''' </summary>
		Public Property PolicyId() As Integer
			Get
				Return Me.m_Policy_Id
			End Get
			Set(ByVal value As Integer)
				Me.m_Policy_Id = value
			End Set
		End Property
		<System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImage_Num As Integer
		''' <summary>
		''' Get and Set PolicyImageNum 
		''' </summary>
		Public Property PolicyImageNum() As Integer
			Get
				Return Me.m_PolicyImage_Num
			End Get
			Set(ByVal value As Integer)
				Me.m_PolicyImage_Num = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub

	End Class


	''' <remarks>All members in the ResponseData must be easy to understand by the clients, such as
	''' Value = 25, rather than Value = 3.1455.
	''' This prevents client services from making mistakes interpreting the data.</remarks>
	<System.Runtime.Serialization.DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Success of False is not written and is read back as False.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		'''<summary>
		''' Set and Get Success
		'''</summary>
		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		<System.Runtime.Serialization.DataMember(Name:="ApprovedBy", EmitDefaultValue:=False)> _
		Private m_ApprovedBy As String
		'''<summary>
		''' Set and Get ApprovedBy
		'''</summary>
		Public Property ApprovedBy() As String
			Get
				Return Me.m_ApprovedBy
			End Get
			Set(ByVal value As String)
				Me.m_ApprovedBy = value
			End Set
		End Property


		''' <summary>
		''' A Date left at its default value is omitted and arrives as that same default, so an
		''' unset approval date cannot be told apart from one that was not sent.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="ApprovalDate", EmitDefaultValue:=False)> _
		Private m_ApprovalDate As Date
		'''<summary>
		''' Set and Get ApprovalDate
		'''</summary>
		Public Property ApprovalDate() As Date
			Get
				Return Me.m_ApprovalDate
			End Get
			Set(ByVal value As Date)
				Me.m_ApprovalDate = value
			End Set
		End Property

		''' <summary>
		''' Only ApprovedBy gets blank handling. Whitespace goes out as no element.
		''' </summary>
		<System.Runtime.Serialization.OnSerializingAttribute()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_ApprovedBy) Then
				Me.m_ApprovedBy = Nothing
			End If
		End Sub

		''' <summary>
		''' Afterwards Nothing goes back to String.Empty, so a whitespace ApprovedBy on this object
		''' becomes "".
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_ApprovedBy Is Nothing Then
				Me.m_ApprovedBy = String.Empty
			End If
		End Sub

		''' <summary>
		''' A missing ApprovedBy is read as String.Empty.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_ApprovedBy Is Nothing Then
				Me.m_ApprovedBy = String.Empty
			End If
		End Sub

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	''' <remarks>A wrapper class defines the type, namespace, name and the order of the elements 
	'''  in the wrapper element. 
	''' All Request/Response messages, except list result type of messages, must use wrapper classes, 
	''' instead of the "rare" ordinary classes.</remarks>
	<System.ServiceModel.MessageContract(WrapperName:="ApproveUnderwritingTask.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	''' <remarks>Do NOT send ResponseData in the response message, but ResponseDataResult instead.
	''' This gives the service client user the ability to evaluate the response data at different levels.
	''' For example, the service client user can:
	''' 1) Check if the response <c>HasErrors</c>, log <c>Response.Error.Text</c>, and throw an optionally localized <c>ServiceClientException</c>.
	''' 2) Check if the response <c>HasWarning</c>, log <c>Response.Warning.Text</c>.
	''' 3) Check the properties of ResponseData that are specific to the operation.
	''' For examples, see GetDateTime message and the example unit tests for GetDateTime service.</remarks>
	<System.ServiceModel.MessageContract(WrapperName:="ApproveUnderwritingTask.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class
End Namespace
