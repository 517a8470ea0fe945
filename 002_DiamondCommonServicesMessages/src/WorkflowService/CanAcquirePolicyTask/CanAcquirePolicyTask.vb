' Defines the message contracts for asking whether a policy task can be acquired. The request
' names a policy id and a policy image number, and the response returns an AllowAcquire flag. The
' wrappers are named CanAcquireTask.Request and CanAcquireTask.Response, not after the namespace.
Imports System.Runtime.Serialization


Namespace WorkflowService.CanAcquirePolicyTask
	<System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
		''' <summary>
		''' A PolicyId or PolicyImageNum of 0 is omitted from the payload and reads back as 0.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				m_PolicyId = Value
			End Set
		End Property

		<System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal Value As Integer)
				m_PolicyImageNum = Value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class


	<System.Runtime.Serialization.DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is not written, and a missing element reads as False, so acquiring is disallowed
		''' by default.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="AllowAcquire", EmitDefaultValue:=False)> _
		Private m_AllowAcquire As Boolean
		Public Property AllowAcquire() As Boolean
			Get
				Return Me.m_AllowAcquire
			End Get
			Set(ByVal value As Boolean)
				Me.m_AllowAcquire = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
	<System.ServiceModel.MessageContract(WrapperName:="CanAcquireTask.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
	<System.ServiceModel.MessageContract(WrapperName:="CanAcquireTask.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
