' Defines the SaveMailToNameAddress messages. The request carries a check id with a Name object
' and an Address object, and the response declares no members of its own.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace CheckService.SaveMailToNameAddress

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CheckId", EmitDefaultValue:=False)>
		Private m_CheckId As Integer

		''' <summary>
		''' Neither object is created lazily or on deserialization, so NameObject and AddressObject
		''' are Nothing whenever they were not set or were omitted.
		''' </summary>
		<DataMember(Name:="NameObject", EmitDefaultValue:=False)>
		Private m_NameObject As Name

		<DataMember(Name:="AddressObject", EmitDefaultValue:=False)>
		Private m_AddressObject As Address

		Public Property CheckId As Integer
			Get
				Return Me.m_CheckId
			End Get
			Set(value As Integer)
				Me.m_CheckId = value
			End Set
		End Property

		Public Property NameObject As Name
			Get
				Return Me.m_NameObject
			End Get
			Set(value As Name)
				Me.m_NameObject = value
			End Set
		End Property

		Public Property AddressObject As Address
			Get
				Return Me.m_AddressObject
			End Get
			Set(value As Address)
				Me.m_AddressObject = value
			End Set
		End Property

	End Class

	''' <summary>
	''' The reply body is limited to what ResponseDataBase serializes.
	''' </summary>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="SaveMailToNameAddress.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveMailToNameAddress.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
