' Defines both message classes for LoadAdditionalPolicyholders. Request wraps RequestData, and
' Response wraps ResponseData, which returns the listed additional policyholders.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims


Namespace ClaimsService.LoadAdditionalPolicyholders
	<MessageContract(WrapperName:="LoadAdditionalPolicyholders.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAdditionalPolicyholders.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

	''' <summary>
	''' KnownType lets the serializer recognise ListedAdditionalPolicyholder instances when they
	''' appear in the collection.
	''' </summary>
	<DataContract(), KnownType(GetType(ListedAdditionalPolicyholder))>
	Public Class ResponseData
		Inherits ResponseDataBase


		''' <summary>
		''' A Nothing list is omitted and arrives as Nothing, because this getter does not create an
		''' empty list.
		''' </summary>
		<DataMember(Name:="AdditionalPolicyholders", EmitDefaultValue:=False)>
		Private m_AdditionalPolicyholders As InsCollection(Of ListedAdditionalPolicyholder)

		Public Property AdditionalPolicyholders() As InsCollection(Of ListedAdditionalPolicyholder)
			Get
				Return m_AdditionalPolicyholders
			End Get
			Set(ByVal value As InsCollection(Of ListedAdditionalPolicyholder))
				m_AdditionalPolicyholders = value
			End Set
		End Property

	End Class

End Namespace
