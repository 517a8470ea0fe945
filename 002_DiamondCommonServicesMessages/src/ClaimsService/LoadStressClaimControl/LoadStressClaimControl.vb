' Defines the messages that take a claim control id and return a set of ids for a claim. The reply
' holds a claim control id, a policy id and image number, and inside and outside adjuster ids. All
' values are plain integers, the request and reply are wrapped in LoadStressClaimControl message
' classes, and no member does more than store its value.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace ClaimsService.LoadStressClaimControl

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
		''' Every field here is omitted when it is 0. A reply where OutsideAdjusterId is 0 carries
		''' no element for it, and the receiver reads 0, so a caller cannot tell an unset id from
		''' one the service set to 0.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer
		<DataMember(Name:="InsideAdjusterId", EmitDefaultValue:=False)> _
		Private m_InsideAdjusterId As Integer
		<DataMember(Name:="OutsideAdjusterId", EmitDefaultValue:=False)> _
		Private m_OutsideAdjusterId As Integer
#End Region
#Region "Properties"

		''' <summary>
		''' The reply holds its own ClaimControlId, separate from the request's. What the caller
		''' reads here is only what the service wrote into the reply.
		''' </summary>
		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimControlId = Value
			End Set
		End Property
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				m_PolicyId = Value
			End Set
		End Property
		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal Value As Integer)
				m_PolicyImageNum = Value
			End Set
		End Property
		Public Property InsideAdjusterId() As Integer
			Get
				Return m_InsideAdjusterId
			End Get
			Set(ByVal Value As Integer)
				m_InsideAdjusterId = Value
			End Set
		End Property
		Public Property OutsideAdjusterId() As Integer
			Get
				Return m_OutsideAdjusterId
			End Get
			Set(ByVal Value As Integer)
				m_OutsideAdjusterId = Value
			End Set
		End Property
#End Region
	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="LoadStressClaimControl.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="LoadStressClaimControl.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
