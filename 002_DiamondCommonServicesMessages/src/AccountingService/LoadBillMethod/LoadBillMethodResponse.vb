' Shapes the reply for LoadBillMethod. The request sends one BillMethod, but ResponseData returns
' a collection of them, still under the wire name BillMethod. Unlike the request's property, this
' getter creates nothing, so an omitted collection reads as Nothing.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AccountingService.LoadBillMethod

	''' <summary>
	''' LoadBillMethod Response
	''' </summary>
	<MessageContract(WrapperName:="LoadBillMethod.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

	''' <summary>
	''' KnownType registers BillMethod so that its instances inside the collection can be read back.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Objects.Administration.BillMethod))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="BillMethod", EmitDefaultValue:=False)> _
		Private m_BillMethod As Objects.InsCollection(Of Objects.Administration.BillMethod)

		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property BillMethod() As Objects.InsCollection(Of Objects.Administration.BillMethod)
			Get
				' Returns the stored collection, which may be Nothing.
				Return m_BillMethod
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Administration.BillMethod))
				m_BillMethod = value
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
		''' Runs after reading and leaves m_BillMethod untouched. An empty collection sent by the
		''' server therefore arrives empty, and a Nothing collection arrives as Nothing.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class
End Namespace
