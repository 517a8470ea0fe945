' Shapes the reply for LoadBatchWaiveQueue. ResponseData carries the queue as a collection of
' BatchWaive objects under BatchWaives. The constructor gives each new instance an empty
' collection, so a server that never fills it still writes an empty element rather than omitting
' it.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting

Namespace AccountingService.LoadBatchWaiveQueue
	''' <summary>
	''' LoadBatchWaiveQueue Response
	''' </summary>
	<MessageContract(WrapperName:="LoadBatchWaiveQueue.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

	''' <summary>
	''' LoadBatchWaiveQueue Response Data
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Objects.Accounting.BatchWaive))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Data contract deserialization builds objects without running constructors, so on the
		''' receiving side BatchWaives is Nothing whenever the element was absent.
		''' </summary>
		Public Sub New()
			m_BatchWaives = New Objects.InsCollection(Of Objects.Accounting.BatchWaive)
		End Sub

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="BatchWaives", EmitDefaultValue:=False)> _
		Private m_BatchWaives As Objects.InsCollection(Of Objects.Accounting.BatchWaive)


		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property BatchWaives() As Objects.InsCollection(Of Objects.Accounting.BatchWaive)
			Get
				Return m_BatchWaives
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Accounting.BatchWaive))
				m_BatchWaives = value
			End Set
		End Property

	End Class
End Namespace
