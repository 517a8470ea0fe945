' Defines the wire messages that ask for the latest VersionID for a CompanyID, StateID and LobID
' combination. The request data carries the three ids and the response data carries one VersionID.
' The Request and Response classes wrap them under LoadLatestVersionByCSL message names through
' the generic bases.
Imports System.Runtime.Serialization, System.ServiceModel


Namespace AgencyAdministrationService.LoadLatestVersionByCSL
	<DataContract()> _
		Public Class RequestData
		Inherits RequestDataBase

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

		''' <summary>
		''' With EmitDefaultValue False, a VersionID of 0 is left out of the response. The receiver
		''' still sees 0 because the field keeps its default.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="VersionID")> _
		Private m_VersionID As Integer
		Public Property VersionID() As Integer
			Get
				Return m_VersionID
			End Get
			Set(ByVal value As Integer)
				m_VersionID = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadLatestVersionByCSL.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class


	<MessageContract(WrapperName:="LoadLatestVersionByCSL.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
