' Declares the message pair whose request carries an AuthorityGroupID and whose response returns
' an InsCollection of AuthorityGroup under the member name LoadIndividualAuthorityGroup.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadIndividualAuthorityGroup
	''' <summary>The request data schema</summary>
	<DataContract()> _
	Public Class RequestData : Inherits RequestDataBase

		'############################################################################
		' Properties
		'############################################################################
		<DataMember(Name:="AuthorityGroupID", EmitDefaultValue:=False)> Private m_AuthorityGroupID As Integer
#Region "Auto-implemented Property"
		''' <summary>
		''' This is an Integer ID, and 0 is omitted from the message because EmitDefaultValue is
		''' False.
		''' </summary>
		Public Property AuthorityGroupID() As Integer
			Get
				Return m_AuthorityGroupID
			End Get
			Set(ByVal value As Integer)
				m_AuthorityGroupID = value
			End Set
		End Property
#End Region

	End Class

	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Administration.AuthorityGroup))> Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="LoadIndividualAuthorityGroup", EmitDefaultValue:=False)> Private m_LoadIndividualAuthorityGroup As New InsCollection(Of AuthorityGroup)

		Public Property LoadIndividualAuthorityGroup() As InsCollection(Of AuthorityGroup)
			Get
				' Covers the received case. If a sender's collection was Nothing, the member is
				' omitted, the serializer skips the field initializer, and the field arrives as
				' Nothing. This line then creates an empty collection, so callers get an empty
				' list rather than Nothing.
				If m_LoadIndividualAuthorityGroup Is Nothing Then m_LoadIndividualAuthorityGroup = New InsCollection(Of AuthorityGroup)
				Return m_LoadIndividualAuthorityGroup
			End Get
			Set(ByVal value As InsCollection(Of AuthorityGroup))
				m_LoadIndividualAuthorityGroup = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadIndividualAuthorityGroup.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<MessageContract(WrapperName:="LoadIndividualAuthorityGroup.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		''' <summary>
		''' Only calls the base constructor, as the Request above does.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
