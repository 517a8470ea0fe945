' Declares the message pair whose request has no parameters of its own and whose response returns
' an InsCollection of CompanyStateLob in CompanyStateLOB. Both are carried by the Request and
' Response message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting
Namespace AdministrationService.LoadCompanyStateLOB

	''' <summary>
	''' Has no DataMember fields, so the body carries only RequestDataBase members.
	''' </summary>
	<DataContract()> _
Public Class RequestData
		Inherits RequestDataBase
		'============================================================================
		' Constructors
		'============================================================================
		Public Sub New()
			MyBase.New()

		End Sub
	End Class
	<DataContract(), _
	KnownType(GetType(Diamond.Common.Objects.Accounting.CompanyStateLob))> Public Class ResponseData
		Inherits ResponseDataBase
		'============================================================================
		' Member Variables
		'============================================================================
		<DataMember(Name:="CompanyStateLOB", EmitDefaultValue:=False)> Private m_CompanyStateLOB As New InsCollection(Of Diamond.Common.Objects.Accounting.CompanyStateLob)
		'############################################################################
		' Properties
		'############################################################################
#Region "Auto-implemented Property"
		''' <summary>
		''' Built with New, this starts as an empty collection through the field initializer. After
		''' deserialization it is Nothing if the sender omitted it, because initializers are
		''' skipped.
		''' </summary>
		Public Property CompanyStateLOB() As InsCollection(Of Diamond.Common.Objects.Accounting.CompanyStateLob)
			Get
				Return m_CompanyStateLOB
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Accounting.CompanyStateLob))
				m_CompanyStateLOB = value
			End Set
		End Property
#End Region
	End Class

	<MessageContract(WrapperName:="LoadCompanyStateLOB.Request")> _
Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	''' <summary>
	''' The wrapper name is spelled LoadCompanyStateLOB, with LOB in capitals, and must match
	''' exactly.
	''' </summary>
	<MessageContract(WrapperName:="LoadCompanyStateLOB.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
