' Defines the LoadInsuredInfo messages. The request carries the claim control id, policy id and
' policy image number, a loss date with a flag for whether a time was given, a LoadCurrent flag
' and a DiamondValidation object. The response returns one Claims.InsuredData. Every request
' member omits its default, so zero ids, False flags, an unset date and a validation object left
' as Nothing are all left out of the message. Neither data class has serialization callbacks.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadInsuredInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The claim control id is written only when it is nonzero. A receiver sees zero both when
		''' it was unset and when it was set to zero.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
		Private m_ClaimControlId As Integer

		''' <summary>
		''' Claim Control Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlId() As Integer
			Get
				Return Me.m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimControlId = value
			End Set
		End Property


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

		<DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
		Private m_PolicyImageNum As Integer

		''' <summary>
		''' Policy Image Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property PolicyImageNum() As Integer
			Get
				Return Me.m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				Me.m_PolicyImageNum = value
			End Set
		End Property

		''' <summary>
		''' The default of DateTime is DateTime.MinValue, which is omitted. A receiver cannot tell
		''' an unset loss date from one set to that minimum value.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="LossDate")>
		Private m_LossDate As DateTime

		''' <summary>
		''' Loss Date
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property LossDate() As DateTime
			Get
				Return Me.m_LossDate
			End Get
			Set(ByVal value As DateTime)
				Me.m_LossDate = value
			End Set
		End Property

		''' <summary>
		''' A Boolean set to False is not written and reads back as False. Only True is carried
		''' explicitly, and the same holds for LoadCurrent below.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="LossTimeGiven")>
		Private m_LossTimeGiven As Boolean

		''' <summary>
		''' Loss Time Given
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property LossTimeGiven() As Boolean
			Get
				Return Me.m_LossTimeGiven
			End Get
			Set(ByVal value As Boolean)
				Me.m_LossTimeGiven = value
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="LoadCurrent")>
		Private m_LoadCurrent As Boolean

		''' <summary>
		''' Load Current
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property LoadCurrent() As Boolean
			Get
				Return Me.m_LoadCurrent
			End Get
			Set(ByVal value As Boolean)
				Me.m_LoadCurrent = value
			End Set
		End Property

		''' <summary>
		''' A validation object left as Nothing is omitted and arrives as Nothing, so code reading
		''' it on the service side can find Nothing here.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="DiamondValidation")>
		Private m_DiamondValidation As DiamondValidation

		''' <summary>
		''' Diamond Validation
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property DiamondValidation() As DiamondValidation
			Get
				Return Me.m_DiamondValidation
			End Get
			Set(ByVal value As DiamondValidation)
				Me.m_DiamondValidation = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This response has no Success flag. InsuredData left as Nothing is omitted and reads back
		''' as Nothing, so Nothing is the only sign of an empty result.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="InsuredData")>
		Private m_InsuredData As Claims.InsuredData

		''' <summary>
		''' Insured Data
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property InsuredData() As Claims.InsuredData
			Get
				Return Me.m_InsuredData
			End Get
			Set(ByVal value As Claims.InsuredData)
				Me.m_InsuredData = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadInsuredInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' The wrapper name must match on client and service for the response body to bind to this
	''' type.
	''' </summary>
	<MessageContract(WrapperName:="LoadInsuredInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
