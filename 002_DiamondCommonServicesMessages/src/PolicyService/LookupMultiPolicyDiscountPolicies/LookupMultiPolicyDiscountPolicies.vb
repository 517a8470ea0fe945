' Defines the wire contract for LookupMultiPolicyDiscountPolicies: the request carries one
' LookupCriteria object and the response returns a collection of LookupResult objects with a
' Boolean success flag, each wrapped in a message class named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.MultiPolicyDiscount

Namespace PolicyService.LookupMultiPolicyDiscountPolicies

#Region " Message Data "

	<DataContract()>
	<KnownType(GetType(LookupCriteria))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="LookupCriteria", EmitDefaultValue:=False)>
		Private m_LookupCriteria As LookupCriteria

		Public Property LookupCriteria As LookupCriteria
			Get
				Return m_LookupCriteria
			End Get
			Set(value As LookupCriteria)
				m_LookupCriteria = value
			End Set
		End Property

	End Class

	<DataContract()>
	<KnownType(GetType(LookupResult))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The initializer runs only when the object is built with New; the serializer skips
		''' constructors, so an absent LookupResults element leaves the field Nothing on the
		''' receiving side.
		''' </summary>
		<DataMember(Name:="LookupResults", EmitDefaultValue:=False)>
		Private m_LookupResults As New InsCollection(Of LookupResult)

		Public Property LookupResults As InsCollection(Of LookupResult)
			Get
				Return m_LookupResults
			End Get
			Set(value As InsCollection(Of LookupResult))
				m_LookupResults = value
			End Set
		End Property

		''' <summary>
		''' False is never emitted, so a missing element and a False value look the same to the
		''' receiver.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

#End Region


#Region " Messages "

	<MessageContract(WrapperName:="LookupMultiPolicyDiscountPolicies.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LookupMultiPolicyDiscountPolicies.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region


End Namespace
