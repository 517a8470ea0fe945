' Shapes the LoadCompanyStateLob reply. The request sends one CompanyStateLob, and ResponseData
' returns a collection of them under the same wire name. A Nothing collection is omitted on the
' wire and stays Nothing after reading, because the getter creates nothing and the hooks change
' nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadCompanyStateLob
''' <summary>
''' LoadCompanyStateLob Response
''' </summary>
<MessageContract(WrapperName:="LoadCompanyStateLob.Response")> _
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class
''' <summary>
''' LoadCompanyStateLob Response Data
''' </summary>
<DataContract()> _
<KnownType(GetType(Objects.Accounting.CompanyStateLob))> _
Public Class ResponseData
	Inherits ResponseDataBase

	' ***********************************************
	' * Data Contract Member Variables
	' ***********************************************
	<DataMember(Name:="CompanyStateLob", EmitDefaultValue:=False)> _
	Private m_CompanyStateLob As Objects.InsCollection(Of Objects.Accounting.CompanyStateLob)

	' ***********************************************
	' * Public Properties The Service Contract can Use
	' ***********************************************
	Public Property CompanyStateLob() As Objects.InsCollection(Of Objects.Accounting.CompanyStateLob)
		Get
			' May be Nothing, so check before iterating.
			Return m_CompanyStateLob
		End Get
		Set(ByVal value As Objects.InsCollection(Of Objects.Accounting.CompanyStateLob))
			m_CompanyStateLob = value
		End Set
	End Property
	' ***********************************************
	' * Methods
	' ***********************************************
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
	End Sub

	''' <summary>
	''' Runs after writing and has nothing to restore, because the hook that runs before writing
	''' changes nothing.
	''' </summary>
	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
	End Sub

	''' <summary>
	''' Runs once reading finishes and does not replace a missing collection with an empty one.
	''' </summary>
	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
	End Sub
End Class
End Namespace
