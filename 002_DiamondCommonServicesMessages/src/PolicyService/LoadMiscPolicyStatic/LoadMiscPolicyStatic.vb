' Defines the messages for loading a policy's miscellaneous static data: the request names one
' policy image by PolicyId and PolicyImageNum, and the response returns a single MiscPolicyStatic
' object; Request and Response wrap these under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.LoadMiscPolicyStatic
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Both keys are Integers with EmitDefaultValue False, so a value of 0 is not sent and
		''' reads back as 0 on the receiving side.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="MiscPolicyStatic", EmitDefaultValue:=False)> Private m_MiscPolicyStatic As MiscPolicyStatic

		Public Property MiscPolicyStatic() As MiscPolicyStatic
			Get
				Return m_MiscPolicyStatic
			End Get
			Set(ByVal value As MiscPolicyStatic)
				m_MiscPolicyStatic = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadMiscPolicyStatic.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadMiscPolicyStatic.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
