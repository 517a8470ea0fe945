' Defines the request and response messages for LoadClaimControlListedPrimaryProperty. The request
' names a policy id, an image number and a package part number. The response returns one
' ClaimControlProperty and a Success flag. Each data class is wrapped by a message contract whose
' base type takes it as a generic argument. All members omit default values, so zero integers, a
' False flag and a property left as Nothing are not written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimControlListedPrimaryProperty

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The serializer reads this private field directly, so a value set through PolicyId goes
		''' onto the wire without passing any other check.
		''' </summary>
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

		<DataMember(EmitDefaultValue:=False, Name:="PackagePartNum")>
		Private m_PackagePartNum As Integer

		''' <summary>
		''' Package Part Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property PackagePartNum() As Integer
			Get
				Return Me.m_PackagePartNum
			End Get
			Set(ByVal value As Integer)
				Me.m_PackagePartNum = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This is a single object, not a collection. If it is Nothing it is omitted, and the
		''' caller receives Nothing rather than an empty object.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlProperty")>
        Private m_ClaimControlProperty As Claims.ClaimControl.ClaimControlProperty

		''' <summary>
		''' Claim Control Property
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
        Public Property ClaimControlProperty() As Claims.ClaimControl.ClaimControlProperty
			Get
                Return Me.m_ClaimControlProperty
			End Get
            Set(ByVal value As Claims.ClaimControl.ClaimControlProperty)
                Me.m_ClaimControlProperty = value
			End Set
		End Property

		''' <summary>
		''' Success is sent only when it is True. If it is absent, the receiver reads False.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="Success")>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The Request and Response wrapper names share the operation prefix, so renaming the operation
	''' means changing both strings together.
	''' </summary>
	<MessageContract(WrapperName:="LoadClaimControlListedPrimaryProperty.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadClaimControlListedPrimaryProperty.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
