' Defines the messages for saving one audit of a policy. The request names the policy and renewal
' version and carries the audit. The response returns a success flag with an audit. Request and
' Response contracts wrap the data classes in the shared base messages.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.SavePolicyAudits

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' PolicyId and RenewalVer are written only when non-zero; an unset value arrives as zero.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
		Private m_RenewalVer As Integer

		<DataMember(Name:="Item", EmitDefaultValue:=False)>
		Private m_Item As PolicyAudit

#End Region

#Region " Properties "

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				m_PolicyId = Value
			End Set
		End Property

		Public Property RenewalVer As Integer
			Get
				Return m_RenewalVer
			End Get
			Set
				m_RenewalVer = Value
			End Set
		End Property

		Public Property Item As PolicyAudit
			Get
				Return m_Item
			End Get
			Set
				m_Item = Value
			End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' KnownType registers PolicyAudit, the type of Item.
	''' </summary>
	<DataContract(), KnownType(GetType(PolicyAudit))>
	Public Class ResponseData
		Inherits InsObject

#Region " Fields "

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' Item has no lazy creation, so it may be Nothing; it is then omitted and arrives as
		''' Nothing.
		''' </summary>
		<DataMember(Name:="Item", EmitDefaultValue:=False)>
		Private m_Item As PolicyAudit

#End Region

#Region " Properties "

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set
				m_Success = Value
			End Set
		End Property

		Public Property Item As PolicyAudit
			Get
				Return m_Item
			End Get
			Set
				m_Item = Value
			End Set
		End Property

#End Region

	End Class


	<MessageContract(WrapperName:="SavePolicyAudits.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SavePolicyAudits.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
