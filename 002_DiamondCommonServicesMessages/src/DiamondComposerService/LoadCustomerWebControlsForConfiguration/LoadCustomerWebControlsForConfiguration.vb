' Loads a customer's web controls for configuration and returns two lists, WebControls and
' CheckedOutWebControls. Every request member is an integer with EmitDefaultValue False and no
' initializer, so any member left at 0 is not sent and the service reads 0. Both response getters
' create an empty InsCollection on first read, so code on either side can enumerate or Add without
' a null check.
#Region "Imports"
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Runtime.Serialization
#End Region

Namespace DiamondComposerService.LoadCustomerWebControlsForConfiguration
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Class Members"
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Private m_CustomerId As Short

		''' <summary>
		''' Zero is omitted, so the receiving side cannot tell an unset user from an explicit 0.
		''' </summary>
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Private m_UsersId As Integer

		<DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
		Private m_TargetProductTypeVersionId As Integer

		''' <summary>
		''' Unlike the same-named member in LoadAllWebControls, this one has no -1 initializer, so
		''' an unset revision is left out of the message and read as 0.
		''' </summary>
		<DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> _
		Private m_RevisionNum As Integer
#End Region


#Region "Properties"
		Public Property CustomerId() As Short
			Get
				Return m_CustomerId
			End Get
			Set(value As Short)
				m_CustomerId = value
			End Set
		End Property

		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				m_UsersId = value
			End Set
		End Property

		Public Property TargetProductTypeVersionId As Integer
			Get
				Return m_TargetProductTypeVersionId
			End Get
			Set(value As Integer)
				m_TargetProductTypeVersionId = value
			End Set
		End Property

		Public Property RevisionNum As Integer
			Get
				Return m_RevisionNum
			End Get
			Set(value As Integer)
				m_RevisionNum = value
			End Set
		End Property
#End Region
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="WebControls", EmitDefaultValue:=False)> _
		Private m_WebControls As InsCollection(Of Common.Objects.Web.WebControl)

		<DataMember(Name:="CheckedOutWebControls", EmitDefaultValue:=False)> _
		Private m_CheckedOutWebControls As InsCollection(Of Common.Objects.Web.WebControl)

		Public Property WebControls As InsCollection(Of Common.Objects.Web.WebControl)
			Get
				' The field stays Nothing until this getter runs, so a response that never touched
				' the property sends nothing for it. Once the getter has run, an empty list is
				' emitted.
				If m_WebControls Is Nothing Then
					m_WebControls = New InsCollection(Of Common.Objects.Web.WebControl)()
				End If
				Return m_WebControls
			End Get
			Set(value As InsCollection(Of Common.Objects.Web.WebControl))
				m_WebControls = value
			End Set
		End Property

		Public Property CheckedOutWebControls As InsCollection(Of Common.Objects.Web.WebControl)
			Get
				' This follows the same pattern: assigning Nothing through the setter is allowed,
				' and the next read replaces it with a new empty list.
				If m_CheckedOutWebControls Is Nothing Then
					m_CheckedOutWebControls = New InsCollection(Of Common.Objects.Web.WebControl)()
				End If
				Return m_CheckedOutWebControls
			End Get
			Set(value As InsCollection(Of Common.Objects.Web.WebControl))
				m_CheckedOutWebControls = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadCustomerWebControlsForConfiguration.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadCustomerWebControlsForConfiguration.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
