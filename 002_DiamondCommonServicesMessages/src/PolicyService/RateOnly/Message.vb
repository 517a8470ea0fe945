' Defines the messages for rating a policy image. The request sends the image with flags for prior
' validation and for resetting the rated state, plus a submit version. The response returns a
' success flag with the resulting image. Both contracts add a constructor that starts from a given
' validation object, merging it into the one inherited from the base message.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Transactions
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.RateOnly

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Private m_PolicyImage As Image

		<DataMember(Name:="AlreadyValidated", EmitDefaultValue:=False)>
		Private m_AlreadyValidated As Boolean

		''' <summary>
		''' Starts True and is always written, even when False, so the receiver gets the caller's
		''' choice explicitly instead of depending on a default.
		''' </summary>
		<DataMember(Name:="ResetIsRated", EmitDefaultValue:=True)>
		Private m_ResetIsRated As Boolean = True

		<DataMember(Name:="SubmitVersion", EmitDefaultValue:=False)>
		Private m_SubmitVersion As SubmitVersion

#End Region

#Region " Properties "

		Public Property PolicyImage As Image
			Get
				Return m_PolicyImage
			End Get
			Set(value As Image)
				m_PolicyImage = value
			End Set
		End Property

		Public Property AlreadyValidated As Boolean
			Get
				Return m_AlreadyValidated
			End Get
			Set(value As Boolean)
				m_AlreadyValidated = value
			End Set
		End Property

		Public Property ResetIsRated As Boolean
			Get
				Return m_ResetIsRated
			End Get
			Set(value As Boolean)
				m_ResetIsRated = value
			End Set
		End Property

		Public Property SubmitVersion As SubmitVersion
			Get
				Return m_SubmitVersion
			End Get
			Set(value As SubmitVersion)
				m_SubmitVersion = value
			End Set
		End Property

#End Region

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Fields "

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Private m_PolicyImage As Image

#End Region

#Region " Properties "

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set
				m_Success = Value
			End Set
		End Property

		Public Property PolicyImage As Image
			Get
				Return m_PolicyImage
			End Get
			Set
				m_PolicyImage = Value
			End Set
		End Property

#End Region

	End Class

	<MessageContract(WrapperName:="RateOnly.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Calls Me.New first so the base constructor has run before Merge is called on the
		''' inherited validation property; the argument is merged, not assigned.
		''' </summary>
		Public Sub New(diamondValidation As Objects.DiamondValidation)
			Me.New()
			Me.DiamondValidation.Merge(diamondValidation)
		End Sub
	End Class

	<MessageContract(WrapperName:="RateOnly.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Same chain as the request: base construction runs first, then the given validation is
		''' merged into the inherited one rather than replacing it.
		''' </summary>
		Public Sub New(diamondValidation As Objects.DiamondValidation)
			Me.New()
			Me.DiamondValidation.Merge(diamondValidation)
		End Sub
	End Class

End Namespace
