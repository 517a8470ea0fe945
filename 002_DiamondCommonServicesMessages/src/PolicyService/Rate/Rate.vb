' Defines the messages for rating a policy image: the request carries the Image plus
' AlreadyValidated and ResetIsRated flags, and the response returns a success flag, the last
' policy image number and an Image. Request and Response each offer a constructor that merges a
' supplied DiamondValidation into the message's own.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.Rate
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		' Minimum required properties...
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Image
		<DataMember(Name:="AlreadyValidated", EmitDefaultValue:=False)> Private m_AlreadyValidated As Boolean
		''' <summary>
		''' This flag starts True, and unlike the other members it is written even when False,
		''' because EmitDefaultValue is True; a caller's False therefore reaches the receiver
		''' explicitly instead of being omitted.
		''' </summary>
		<DataMember(Name:="ResetIsRated", EmitDefaultValue:=True)> Private m_ResetIsRated As Boolean = True

		Public Property PolicyImage() As Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal value As Image)
				m_PolicyImage = value
			End Set
		End Property

		Public Property AlreadyValidated() As Boolean
			Get
				Return m_AlreadyValidated
			End Get
			Set(ByVal value As Boolean)
				m_AlreadyValidated = value
			End Set
		End Property

		Public Property ResetIsRated() As Boolean
			Get
				Return m_ResetIsRated
			End Get
			Set(ByVal value As Boolean)
				m_ResetIsRated = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		' Minimum required properties...
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		<DataMember(Name:="LastPolicyImageNum", EmitDefaultValue:=False)> Private m_LastPolicyImageNum As Integer
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Image

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		Public Property LastPolicyImageNum() As Integer
			Get
				Return m_LastPolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_LastPolicyImageNum = value
			End Set
		End Property


		Public Property PolicyImage() As Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal value As Image)
				m_PolicyImage = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="Rate.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Chains to the parameterless constructor first so the base constructor has run before
		''' DiamondValidation is read, then passes the supplied validation to its Merge.
		''' </summary>
		Public Sub New(ByVal diamondValidation As DiamondValidation)
			MyClass.New()
			Me.DiamondValidation.Merge(diamondValidation)
		End Sub

	End Class

	<MessageContract(WrapperName:="Rate.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Uses the same pattern as Request: run the base constructor, then merge the supplied
		''' validation.
		''' </summary>
		Public Sub New(ByVal diamondValidation As DiamondValidation)
			MyClass.New()
			Me.DiamondValidation.Merge(diamondValidation)
		End Sub

	End Class


End Namespace
