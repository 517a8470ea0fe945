' Declares the message pair whose request carries a BankAccountID and whose response returns an
' InsCollection of BankAccount in CompaniesOnAccount. Request and Response are the message
' contracts that carry the two data classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace AdministrationService.LoadCompaniesOnAccount

	<DataContract()> _
Public Class RequestData
		Inherits RequestDataBase
		'============================================================================
		' Properties
		'============================================================================
		<DataMember(Name:="BankAccountID", EmitDefaultValue:=False)> Private m_BankAccountID As Long

#Region "Auto Property"
		''' <summary>
		''' An ID of 0 is dropped from the message because EmitDefaultValue is False, but the
		''' receiving side reads 0 all the same.
		''' </summary>
		Public Property BankAccountID() As Long
			Get
				Return m_BankAccountID
			End Get
			Set(ByVal value As Long)
				m_BankAccountID = value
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
	<DataContract(), _
	   KnownType(GetType(Diamond.Common.Objects.Administration.BankAccount))> _
	Public Class ResponseData : Inherits ResponseDataBase
		'============================================================================
		' Member Variables
		'============================================================================
		<DataMember(Name:="CompaniesOnAccount", EmitDefaultValue:=False)> Private m_CompaniesOnAccount As New InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)
		'############################################################################
		' Properties
		'############################################################################
#Region "Auto-implemented Property"
		''' <summary>
		''' The field initializer gives a ResponseData built with New an empty collection, which is
		''' written as an empty list. A received instance does not run initializers, so if the
		''' member was absent this returns Nothing.
		''' </summary>
		Public Property CompaniesOnAccount() As InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)
			Get
				Return m_CompaniesOnAccount
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Administration.BankAccount))
				m_CompaniesOnAccount = value
			End Set
		End Property
#End Region
	End Class
	<MessageContract(WrapperName:="LoadCompaniesOnAccount.Request")> _
Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	''' <summary>
	''' WrapperName sets the body element name that both sides must match.
	''' </summary>
	<MessageContract(WrapperName:="LoadCompaniesOnAccount.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
