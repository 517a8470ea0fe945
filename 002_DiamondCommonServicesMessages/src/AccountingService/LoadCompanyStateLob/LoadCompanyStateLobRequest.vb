' Builds the LoadCompanyStateLob request around a single CompanyStateLob object sent under the
' same name. The property creates an empty object on first read, so callers can fill it in place.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadCompanyStateLob
''' <summary>
''' LoadCompanyStateLob Request
''' </summary>
<MessageContract(WrapperName:="LoadCompanyStateLob.Request")> _
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
''' <summary>
''' LoadCompanyStateLob Request Data
''' </summary>
<DataContract(), _
KnownType(GetType(Objects.Accounting.CompanyStateLob))> _
Public Class RequestData
	Inherits RequestDataBase

	' ***********************************************
	' * Data Contract Member Variables
	' ***********************************************
	<DataMember(Name:="CompanyStateLob", EmitDefaultValue:=False)> _
	Private m_CompanyStateLob As Objects.Accounting.CompanyStateLob

	' ***********************************************
	' * Public Properties The Service Contract can Use
	' ***********************************************
	Public Property CompanyStateLob() As Objects.Accounting.CompanyStateLob
		Get
			' Only code that reads the property triggers this creation. The serializer uses the
			' field, so a request whose property was never touched omits the member entirely.
			If m_CompanyStateLob Is Nothing Then m_CompanyStateLob = New Objects.Accounting.CompanyStateLob
			Return m_CompanyStateLob
		End Get
		Set(ByVal value As Objects.Accounting.CompanyStateLob)
			m_CompanyStateLob = value
		End Set
	End Property

End Class
End Namespace
