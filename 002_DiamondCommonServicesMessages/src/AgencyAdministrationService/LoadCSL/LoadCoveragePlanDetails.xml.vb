' Defines the wire messages for looking up a single CompanyStateLobID from a CompanyID, StateID
' and LobID triple. RequestData carries the three ids and ResponseData carries the one result.
' Request and Response bind each data class to a named message wrapper through the generic base
' classes, and a service operation exchanges those two classes.
Imports System.Runtime.Serialization, System.ServiceModel


Namespace AgencyAdministrationService.LoadCSL
	<DataContract()> _
		Public Class RequestData
		Inherits RequestDataBase


		''' <summary>
		''' EmitDefaultValue False leaves any of these ids that is 0 out of the payload. A receiver
		''' cannot tell a sent 0 from an omitted one, because both read back as 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="CompanyID")> _
		Private m_CompanyID As Integer
		<DataMember(EmitDefaultValue:=False, Name:="StateID")> _
		Private m_StateID As Integer
		<DataMember(EmitDefaultValue:=False, Name:="LobID")> _
		Private m_LobID As Integer

		Public Property CompanyID() As Integer
			Get
				Return m_CompanyID
			End Get
			Set(ByVal value As Integer)
				m_CompanyID = value
			End Set
		End Property
		Public Property StateID() As Integer
			Get
				Return m_StateID
			End Get
			Set(ByVal value As Integer)
				m_StateID = value
			End Set
		End Property
		Public Property LobID() As Integer
			Get
				Return m_LobID
			End Get
			Set(ByVal value As Integer)
				m_LobID = value
			End Set
		End Property

	End Class


	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobID")> _
		Private m_CompanyStateLobID As Integer
		Public Property CompanyStateLobID() As Integer
			Get
				Return m_CompanyStateLobID
			End Get
			Set(ByVal value As Integer)
				m_CompanyStateLobID = value
			End Set
		End Property


	End Class

	<MessageContract(WrapperName:="LoadCSL.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class


	<MessageContract(WrapperName:="LoadCSL.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
