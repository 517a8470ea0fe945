' Declares the message pair whose request carries a CompanyStateLobID and whose response returns
' an InsCollection of BankAccount in CompanyBankAccounts. Both are wrapped by the Request and
' Response message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace AdministrationService.LoadCompanyBankAccounts

	<DataContract()> _
Public Class RequestData
		Inherits RequestDataBase
		'============================================================================
		' Properties
		'============================================================================
		<DataMember(Name:="CompanyStateLobID", EmitDefaultValue:=False)> Private m_CompanyStateLobID As Long

#Region "Auto Property"
		''' <summary>
		''' A value of 0 is not emitted, since EmitDefaultValue is False. The wire name ends in ID,
		''' unlike CompanyStateLobId in the LoadCommissions request, and the serializer matches
		''' member names by exact case.
		''' </summary>
		Public Property CompanyStateLobID() As Long
			Get
				Return m_CompanyStateLobID
			End Get
			Set(ByVal value As Long)
				m_CompanyStateLobID = value
			End Set
		End Property

#End Region

		'============================================================================
		' Constructors
		'============================================================================
		Public Sub New()
			MyBase.New()

		End Sub
	End Class
	''' <summary>
	''' Uses the same BankAccount element type as the LoadCompaniesOnAccount response, under a
	''' different member name.
	''' </summary>
	<DataContract(), _
	   KnownType(GetType(Diamond.Common.Objects.Administration.BankAccount))> _
	Public Class ResponseData : Inherits ResponseDataBase
		'============================================================================
		' Member Variables
		'============================================================================
		<DataMember(Name:="CompanyBankAccounts", EmitDefaultValue:=False)> Private m_CompanyBankAccounts As New InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)
		'############################################################################
		' Properties
		'############################################################################
#Region "Auto-implemented Property"
		''' <summary>
		''' Only objects created with New get the initialized empty collection. An object rebuilt
		''' from a message that left the member out holds Nothing here.
		''' </summary>
		Public Property CompanyBankAccounts() As InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)
			Get
				Return m_CompanyBankAccounts
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Administration.BankAccount))
				m_CompanyBankAccounts = value
			End Set
		End Property
#End Region
	End Class
	<MessageContract(WrapperName:="LoadCompanyBankAccounts.Request")> _
Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="LoadCompanyBankAccounts.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
