Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Policy

Namespace ClaimsService.LoadClaimInquiry

#Region " Request Data "
#End Region

#Region " Response Data "
	''' <summary>
	''' Response for a claim inquiry: the claims found, the inquiry itself and the policy image.
	''' Each member is left out of the message when it is Nothing.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Claim))> _
Public Class ResponseData
	Inherits ResponseDataBase

#Region "Member Definitions"

	''' <summary>
	''' The wire name is the singular "Claim" although the property is Claims. Clients bind to this
	''' name, so renaming it breaks them.
	''' </summary>
	<DataMember(Name:="Claim", EmitDefaultValue:=False)> _
	Private m_Claims As InsCollection(Of Claim)
	<DataMember(Name:="Inquiry", EmitDefaultValue:=False)> _
	Private m_Inquiry As Inquiry
	<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
	Private m_PolicyImage As Global.Diamond.Common.Objects.Policy.Image

#End Region

#Region "Properties"

	Public Property Claims() As InsCollection(Of Claim)
		Get
			' The serializer writes the field, not this property. If Claims is read before the
			' response is sent, Nothing becomes an empty collection, and an empty element is
			' emitted instead of none.
			If m_Claims Is Nothing Then
				m_Claims = New InsCollection(Of Claim)
			End If

			Return m_Claims
		End Get
		Set(ByVal value As InsCollection(Of Claim))
			m_Claims = value
		End Set
	End Property

	Public Property Inquiry() As Inquiry
		Get
			If m_Inquiry Is Nothing Then
				m_Inquiry = New Inquiry
			End If

			Return m_Inquiry
		End Get
		Set(ByVal value As Inquiry)
			m_Inquiry = value
		End Set
	End Property
	''' <summary>
	''' Unlike Claims and Inquiry, this is not created on read, so callers get Nothing when no image
	''' was set or sent.
	''' </summary>
	Public Property PolicyImage() As Global.Diamond.Common.Objects.Policy.Image
		Get
			Return m_PolicyImage
		End Get
		Set(ByVal value As Global.Diamond.Common.Objects.Policy.Image)
			m_PolicyImage = value
		End Set
	End Property
#End Region

#Region "Serialization Methods"

	' Because the following methods are private, they will not resolve to external references and thus cannot be used by this class.
	' The are used externally by the framework and are required to avoid "An error occurred in XML document" exception when deserializing collections with inner elements.

	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		' This method is called during the serialization process before the object is serialized. Your code can be inserted here.
	End Sub 'OnSerializing
	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		' This method is called during after the object is serialized. Your code can be inserted here
	End Sub 'OnSerialized
	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		' This method is called during the after the object is deserialized. Your code can be inserted here
	End Sub 'OnDeserialized


#End Region

End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="LoadClaimInquiry.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="LoadClaimInquiry.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
