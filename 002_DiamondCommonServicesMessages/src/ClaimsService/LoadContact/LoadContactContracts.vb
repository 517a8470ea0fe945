' Defines the LoadContact messages. The request names a policy and a claim contact id, and the
' response returns a single Claims.Contact. Unlike most responses here, this ResponseData has no
' Success flag and no serialization callbacks.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadContact

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
		Private m_PolicyId As Integer

		''' <summary>
		''' Policy Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property PolicyId() As Integer
			Get
				Return Me.m_PolicyId
			End Get
			Set(ByVal value As Integer)
				Me.m_PolicyId = value
			End Set
		End Property

		''' <summary>
		''' This field is serialized directly under the name ClaimContactId. Zero is not written and
		''' reads back as zero.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimContactId")>
		Private m_ClaimContactId As Integer

		''' <summary>
		''' Claim Contact Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimContactId() As Integer
			Get
				Return Me.m_ClaimContactId
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimContactId = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' If no contact is set, the member is omitted and the client sees Nothing, with no
		''' separate flag to say why.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="Contact")>
		Private m_Contact As Claims.Contact

		''' <summary>
		''' Contact
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property Contact() As Claims.Contact
			Get
				Return Me.m_Contact
			End Get
			Set(ByVal value As Claims.Contact)
				Me.m_Contact = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadContact.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadContact.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
