' Defines the data for loading the audits of a policy, identified by policy id, renewal version
' and audit number, and the response data that returns them as a collection. The request contract
' wraps the request data in the shared base message under a fixed wrapper name.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.LoadPolicyAudits

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' All three keys are integers with EmitDefaultValue off, so any key left at zero is not
		''' written and the receiver reads zero.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
		Private m_RenewalVer As Integer

		<DataMember(Name:="PolicyAuditNum", EmitDefaultValue:=False)>
		Private m_PolicyAuditNum As Integer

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

		Public Property PolicyAuditNum As Integer
			Get
				Return m_PolicyAuditNum
			End Get
			Set
				m_PolicyAuditNum = Value
			End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' KnownType registers PolicyAudit so the serializer accepts its instances inside Items.
	''' </summary>
	<DataContract(), KnownType(GetType(PolicyAudit))>
	Public Class ResponseData
		Inherits InsObject

#Region " Fields "

		<DataMember(Name:="Items", EmitDefaultValue:=False)>
		Private m_Items As InsCollection(Of PolicyAudit)

#End Region

#Region " Properties "

		Public ReadOnly Property Items As InsCollection(Of PolicyAudit)
			Get
				' Created on first access, so callers can add to or loop over Items without a null
				' check, including after deserializing a message that omitted it.
				If m_Items Is Nothing Then m_Items = New InsCollection(Of PolicyAudit)
				Return m_Items
			End Get
		End Property

#End Region

#Region " Serialization Handling "

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

#End Region

	End Class

	<MessageContract(WrapperName:="LoadPolicyAudits.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
