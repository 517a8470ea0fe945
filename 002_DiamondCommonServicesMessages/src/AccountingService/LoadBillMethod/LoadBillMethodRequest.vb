' Builds the request for LoadBillMethod, which sends a single BillMethod object under the wire
' name BillMethod. The property creates the object on first read, so callers can set its fields
' without constructing it first.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AccountingService.LoadBillMethod

	''' <summary>
	''' LoadBillMethod Request
	''' </summary>
	<MessageContract(WrapperName:="LoadBillMethod.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' LoadBillMethod Request Data
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Objects.Administration.BillMethod))>
	Public Class RequestData
		Inherits RequestDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="BillMethod", EmitDefaultValue:=False)> _
		Private m_BillMethod As Objects.Administration.BillMethod

		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property BillMethod() As Objects.Administration.BillMethod
			Get
				' The serializer reads m_BillMethod directly, so this creation happens only when
				' code reads the property. If nothing reads it, the member stays Nothing and is
				' omitted from the message.
				If m_BillMethod Is Nothing Then m_BillMethod = New Objects.Administration.BillMethod
				Return m_BillMethod
			End Get
			Set(ByVal value As Objects.Administration.BillMethod)
				m_BillMethod = value
			End Set
		End Property

	End Class
End Namespace
