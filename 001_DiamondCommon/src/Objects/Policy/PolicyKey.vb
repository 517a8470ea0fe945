Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

	''' <summary>
	''' The debugger shows the id and image number, the two values the two-argument constructor
	''' takes.
	''' </summary>
	<Serializable()> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DebuggerDisplay("PolicyId {PolicyId}, Image {PolicyImageNum}")> _
	Public Class PolicyKey
		Inherits InsObject

		Public Sub New()

		End Sub

		''' <summary>
		''' Calls the parameterless constructor first, then sets values through the properties so
		''' SetFieldValue sees each change.
		''' </summary>
		Public Sub New(policyId As Integer, imageNumber As Integer)
			Me.New()
			Me.PolicyId = policyId
			Me.PolicyImageNum = imageNumber
		End Sub

#Region "Fields"

		<DataField("policy_id")> _
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Protected m_PolicyId As Integer

#Disable Warning BC42301 ' XML comment block must be immediately preceded by a valid language element
		''' <remarks>The name of this field is a bit deceiving.  Despite the name containing only 'image', create/terminate transactions increment this image AND it's purpose is to track all transactions for a policy.</remarks>
#Enable Warning BC42301 ' XML comment block must be immediately preceded by a valid language element
		''' <summary>
		''' Unlike policy_id and company_id, this field has no DataField, although it is still a
		''' data member.
		''' </summary>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Protected m_PolicyImageNum As Integer

		<DataField("company_id")> _
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
		Protected m_CompanyId As Integer

#End Region

#Region "Properties"


		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId")
			End Set
		End Property

		Public Property PolicyImageNum() As Integer 'The filed is a bit deceiving.  Despite the fact the field name only contains image in it, create/terminate transactions increment this value AND it's purpose is to track all transactions of this policy.
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_PolicyImageNum, value, "PolicyImageNum")
			End Set
		End Property

		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_CompanyId, value, "CompanyId")
			End Set
		End Property

#End Region

	End Class

End Namespace
