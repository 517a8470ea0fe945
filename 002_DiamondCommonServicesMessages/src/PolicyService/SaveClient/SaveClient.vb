' Defines the messages for saving a client's policy: the request carries the policy Image, a
' PolicyAction, validation and synchronization flags, a ValidationScreenType number, an optional
' updated PackagePart and a list of package part numbers to save. The response returns the
' resulting Image and an OperationSuccessful flag. Request and Response can be built with a
' DiamondValidation that is merged into the message's own.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.SaveClient
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		' Minimum required properties...
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Image
		''' <summary>
		''' Because this enum member has EmitDefaultValue False, a PolicyAction whose underlying
		''' value is 0 is omitted and reads back as that same default.
		''' </summary>
		<DataMember(Name:="PolicyAction", EmitDefaultValue:=False)> Private m_PolicyAction As PolicyAction
		<DataMember(Name:="AlreadyValidated", EmitDefaultValue:=False)> Private m_AlreadyValidated As Boolean
		''' <summary>
		''' The Integer and Boolean members here follow the same rule: 0 and False are left out of
		''' the payload.
		''' </summary>
		<DataMember(Name:="ValidationScreenType", EmitDefaultValue:=False)> Private m_ValidationScreenType As Integer
		<DataMember(Name:="UpdatedPackagePart", EmitDefaultValue:=False)> Private m_UpdatedPackagePart As PackagePart
		<DataMember(Name:="AlreadySynchronized", EmitDefaultValue:=False)> Private m_AlreadySynchronized As Boolean


		Public Property PolicyImage() As Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal value As Image)
				m_PolicyImage = value
			End Set
		End Property

		Public Property PolicyAction() As PolicyAction
			Get
				Return m_PolicyAction
			End Get
			Set(ByVal value As PolicyAction)
				m_PolicyAction = value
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

		Public Property ValidationScreenType() As Integer
			Get
				Return m_ValidationScreenType
			End Get
			Set(ByVal value As Integer)
				m_ValidationScreenType = value
			End Set
		End Property

		Public Property UpdatedPackagePart() As PackagePart
			Get
				Return m_UpdatedPackagePart
			End Get
			Set(ByVal value As PackagePart)
				m_UpdatedPackagePart = value
			End Set
		End Property

		Public Property AlreadySynchronized() As Boolean
			Get
				Return m_AlreadySynchronized
			End Get
			Set(ByVal value As Boolean)
				m_AlreadySynchronized = value
			End Set
		End Property

		''' <summary>
		''' The list is created on first read, so the getter never returns Nothing. Because there is
		''' no serialization hook, merely reading it before sending puts an empty list on the wire,
		''' while a list that is never touched stays Nothing and is omitted.
		''' </summary>
		<DataMember(Name:="PackagePartNumsToSave", EmitDefaultValue:=False)> Private m_PackagePartNumsToSave As List(Of IdValue)
		Public Property PackagePartNumsToSave() As List(Of IdValue)
			Get
				If m_PackagePartNumsToSave Is Nothing Then
					m_PackagePartNumsToSave = New List(Of IdValue)
				End If
				Return m_PackagePartNumsToSave
			End Get
			Set(ByVal value As List(Of IdValue))
				m_PackagePartNumsToSave = value
			End Set
		End Property
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		' Minimum required properties...
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Image
		<DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean

		Public Property PolicyImage() As Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal value As Image)
				m_PolicyImage = value
			End Set
		End Property


		Public Property OperationSuccessful() As Boolean
			Get
				Return m_OperationSuccessful
			End Get
			Set(ByVal value As Boolean)
				m_OperationSuccessful = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="SaveClient.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Runs the parameterless constructor, and so the base constructor, before reading
		''' DiamondValidation, then merges the supplied validation into it.
		''' </summary>
		Public Sub New(ByVal diamondValidation As DiamondValidation)
			MyClass.New()
			Me.DiamondValidation.Merge(diamondValidation)
		End Sub

	End Class

	<MessageContract(WrapperName:="SaveClient.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Mirrors the Request constructor on the response side.
		''' </summary>
		Public Sub New(ByVal diamondValidation As DiamondValidation)
			MyClass.New()
			Me.DiamondValidation.Merge(diamondValidation)
		End Sub

	End Class
End Namespace
