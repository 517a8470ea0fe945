' Defines the message pair that asks for the version id of a policy, given its policy id, image
' number and package part number. RequestData travels inside Request, and ResponseData, holding
' the version id, travels inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetVersionIdForPolicyIdVer

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Each of these three integers is omitted from the message when it is zero and arrives as
		''' zero, so a receiver sees the same value for zero and for a member that was not sent.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32
		<DataMember(Name:="packagePartNum", EmitDefaultValue:=False)> Private m_packagePartNum As Int32

		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(Value As Int32)
				m_PolicyId = Value
			End Set
		End Property

		Public Property PolicyImageNum() As Int32
			Get
				Return m_PolicyImageNum
			End Get
			Set(Value As Int32)
				m_PolicyImageNum = Value
			End Set
		End Property

		Public Property packagePartNum() As Int32
			Get
				Return m_packagePartNum
			End Get
			Set(Value As Int32)
				m_packagePartNum = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A zero version id is likewise not written.
		''' </summary>
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(Value As Integer)
				m_VersionId = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="GetVersionIdForPolicyIdVer.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="GetVersionIdForPolicyIdVer.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
