' Defines an empty request and a reply holding one policy Image, wrapped in LoadRandomPolicyImage
' message classes.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace ClaimsService.LoadRandomPolicyImage

#Region " Request Data "

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase


	End Class
#End Region

#Region " Response Data "
	<DataContract()> _
	<KnownType(GetType(Global.Diamond.Common.Objects.Policy.Image))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Member Definitions"
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
		Private m_PolicyImage As Global.Diamond.Common.Objects.Policy.Image
#End Region
#Region "Properties"
		Public Property PolicyImage() As Global.Diamond.Common.Objects.Policy.Image
			Get
				' Reading the property never yields Nothing, because the first read creates an
				' empty Image and stores it. If any code reads it before serialization, that empty
				' Image is no longer the default, so it is written to the message instead of being
				' omitted.
				If m_PolicyImage Is Nothing Then
					m_PolicyImage = New Global.Diamond.Common.Objects.Policy.Image
				End If
				Return m_PolicyImage
			End Get
			Set(ByVal Value As Global.Diamond.Common.Objects.Policy.Image)
				m_PolicyImage = Value
			End Set
		End Property

#End Region
	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="LoadRandomPolicyImage.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="LoadRandomPolicyImage.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
