' Defines the message pair that looks up policy details from a claim control id. The id goes out
' in RequestData, wrapped by Request. ResponseData, wrapped by Response, carries the matching
' policy identifiers, company and version along with the effective and expiration dates.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetPolicyIdNumForClaimControlId
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32

		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get

			Set(Value As Int32)
				m_ClaimControlId = Value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Each member below sets EmitDefaultValue to False, so a zero integer is dropped from the
		''' message and the receiver gets zero back. A caller cannot tell an omitted member from one
		''' sent as zero.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32
		<DataMember(Name:="packagePartNum", EmitDefaultValue:=False)> Private m_packagePartNum As Int32
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Int32
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Int32
		''' <summary>
		''' An unset DateTime holds its default, DateTime.MinValue, so it is likewise left out and
		''' arrives as MinValue.
		''' </summary>
		<DataMember(Name:="EffDate", EmitDefaultValue:=False)> Private m_EffDate As DateTime
		<DataMember(Name:="ExpDate", EmitDefaultValue:=False)> Private m_ExpDate As DateTime
		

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
				m_packagePartNum = Value
			End Set
		End Property

		Public Property CompanyId() As Int32
			Get
				Return m_CompanyId
			End Get

			Set(Value As Int32)
				m_CompanyId = value
			End Set
		End Property

		Public Property VersionId() As Int32
			Get
				Return m_VersionId
			End Get

			Set(Value As Int32)
				m_VersionId = value
			End Set
		End Property

		Public Property EffDate() As DateTime
			Get
				Return m_EffDate
			End Get

			Set(Value As DateTime)
				m_EffDate = value
			End Set
		End Property

		Public Property ExpDate() As DateTime
			Get
				Return m_ExpDate
			End Get

			Set(Value As DateTime)
				m_ExpDate = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The wrapper name becomes the element that encloses the message body, so both sides of the
	''' contract must use the same name.
	''' </summary>
	<MessageContract(WrapperName:="GetPolicyIdNumForClaimControlId.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="GetPolicyIdNumForClaimControlId.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
