' Shapes the LoadSuspenseAccounts reply, returning a collection of
' Objects.Accounting.SuspenseAccountInfo under SuspenseAccounts, while the request carries no
' fields of its own. The getter creates an empty collection on first read, so callers can iterate
' without a null check even when the reply omitted the member.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadSuspenseAccounts
''' <summary>
''' LoadSuspenseAccounts Response
''' </summary>
<MessageContract(WrapperName:="LoadSuspenseAccounts.Response")> _
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class
''' <summary>
''' LoadSuspenseAccounts Response Data
''' </summary>
<DataContract()> _
<KnownType(GetType(Objects.Accounting.SuspenseAccountInfo))> _
Public Class ResponseData
	Inherits ResponseDataBase

	' ***********************************************
	' * Data Contract Member Variables
	' ***********************************************
	<DataMember(Name:="SuspenseAccounts", EmitDefaultValue:=False)> _
	Private m_SuspenseAccounts As Objects.InsCollection(Of Objects.Accounting.SuspenseAccountInfo)

	' ***********************************************
	' * Public Properties The Service Contract can Use
	' ***********************************************
	Public Property SuspenseAccounts() As Objects.InsCollection(Of Objects.Accounting.SuspenseAccountInfo)
		Get
			' Reading this property fills the field, which then serializes as an empty collection
			' instead of being omitted. A reply whose property is never read omits the member.
			If m_SuspenseAccounts Is Nothing Then m_SuspenseAccounts = New Objects.InsCollection(Of Objects.Accounting.SuspenseAccountInfo)()
			Return m_SuspenseAccounts
		End Get
		Set(ByVal value As Objects.InsCollection(Of Objects.Accounting.SuspenseAccountInfo))
			m_SuspenseAccounts = value
		End Set
	End Property
	' ***********************************************
	' * Methods
	' ***********************************************
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
	End Sub

	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
	End Sub

	''' <summary>
	''' Leaves a missing collection as Nothing; the getter, not this hook, supplies the empty
	''' default.
	''' </summary>
	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
	End Sub
End Class
End Namespace
