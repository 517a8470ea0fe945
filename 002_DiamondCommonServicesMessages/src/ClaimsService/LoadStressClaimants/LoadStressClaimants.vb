' Defines the messages that send a claim control id and get back an array of claimant numbers,
' wrapped in LoadStressClaimants message classes.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace ClaimsService.LoadStressClaimants

#Region " Request Data "
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Member Definitions"
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer
#End Region

#Region "Properties"
		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimControlId = Value
			End Set
		End Property

#End Region

	End Class
#End Region

#Region " Response Data "
	<DataContract()> _
	<KnownType(GetType(Objects.Policy.Image))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Member Definitions"
		''' <summary>
		''' A Nothing array is left out of the message and comes back as Nothing, while an empty
		''' array is written and comes back empty, so callers should handle both before iterating.
		''' The getter hands out the stored array itself, so changes made through it alter this
		''' reply.
		''' </summary>
		<DataMember(Name:="ClaimantNums", EmitDefaultValue:=False)> _
		Private m_ClaimantNums As Integer()
#End Region
#Region "Properties"

		Public Property ClaimantNums() As Integer()
			Get
				Return m_ClaimantNums
			End Get
			Set(ByVal Value As Integer())
				m_ClaimantNums = Value
			End Set
		End Property

#End Region
	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="LoadStressClaimants.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="LoadStressClaimants.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
