' Adds a serialized DetailStatusCode field to InsPolicyObject and implements
' IInsPolicyDetailObject. The PolicyId, PolicyImageNum and DetailStatusCode setters all go through
' SetFieldValue rather than writing fields directly.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class InsPolicyDetailTableObject
		Inherits InsPolicyObject
		Implements Interfaces.IInsPolicyDetailObject

#Region "Properties"

		<DataField("detailstatuscode_id")>
		<DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)>
		Protected m_DetailStatusCode As Integer

#End Region

		''' <summary>
		''' The getters return the base values unchanged. Only the setters are redirected, each
		''' passing the current value, the new value, the property name and True to SetFieldValue.
		''' </summary>
		Public Overrides Property PolicyId() As Integer Implements Interfaces.IInsPolicyDetailObject.PolicyId
			Get
				Return MyBase.PolicyId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(MyBase.PolicyId, Value, "PolicyId", True)
			End Set
		End Property

		Public Overrides Property PolicyImageNum() As Integer Implements Interfaces.IInsPolicyDetailObject.PolicyImageNum
			Get
				Return MyBase.PolicyImageNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(MyBase.PolicyImageNum, Value, "PolicyImageNum", True)
			End Set
		End Property

		Public Property DetailStatusCode() As Integer Implements Interfaces.IInsPolicyDetailObject.DetailStatusCode
			Get
				Return m_DetailStatusCode
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_DetailStatusCode, Value, "DetailStatusCode", True)
			End Set
		End Property
	End Class
End Namespace
