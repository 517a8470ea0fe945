' Defines the WCF messages for an NCF batch summary. The request adds nothing to RequestDataBase.
' The response carries eight counts in Home and Auto pairs, covering unprocessed records, pending
' batches, pending returns and errors.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.NCFBatchSummary

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Each count in this class uses EmitDefaultValue:=False, so a zero count is left out and
		''' reads back as zero. For example, a summary with HomeErrors 0 and AutoErrors 3 writes
		''' only the AutoErrors element of that pair.
		''' </summary>
		<DataMember(Name:="HomeUnprocessed", EmitDefaultValue:=False)>
		Private m_HomeUnprocessed As Integer

		Public Property HomeUnprocessed() As Integer
			Get
				Return m_HomeUnprocessed
			End Get
			Set(ByVal value As Integer)
				m_HomeUnprocessed = value
			End Set
		End Property

		<DataMember(Name:="AutoUnprocessed", EmitDefaultValue:=False)>
		Private m_AutoUnprocessed As Integer

		Public Property AutoUnprocessed() As Integer
			Get
				Return m_AutoUnprocessed
			End Get
			Set(ByVal value As Integer)
				m_AutoUnprocessed = value
			End Set
		End Property

		<DataMember(Name:="HomePendingBatch", EmitDefaultValue:=False)>
		Private m_HomePendingBatch As Integer

		Public Property HomePendingBatch() As Integer
			Get
				Return m_HomePendingBatch
			End Get
			Set(ByVal value As Integer)
				m_HomePendingBatch = value
			End Set
		End Property

		<DataMember(Name:="AutoPendingBatch", EmitDefaultValue:=False)>
		Private m_AutoPendingBatch As Integer

		Public Property AutoPendingBatch() As Integer
			Get
				Return m_AutoPendingBatch
			End Get
			Set(ByVal value As Integer)
				m_AutoPendingBatch = value
			End Set
		End Property

		<DataMember(Name:="HomePendingReturn", EmitDefaultValue:=False)>
		Private m_HomePendingReturn As Integer

		Public Property HomePendingReturn() As Integer
			Get
				Return m_HomePendingReturn
			End Get
			Set(ByVal value As Integer)
				m_HomePendingReturn = value
			End Set
		End Property

		<DataMember(Name:="AutoPendingReturn", EmitDefaultValue:=False)>
		Private m_AutoPendingReturn As Integer

		Public Property AutoPendingReturn() As Integer
			Get
				Return m_AutoPendingReturn
			End Get
			Set(ByVal value As Integer)
				m_AutoPendingReturn = value
			End Set
		End Property

		<DataMember(Name:="HomeErrors", EmitDefaultValue:=False)>
		Private m_HomeErrors As Integer

		Public Property HomeErrors() As Integer
			Get
				Return m_HomeErrors
			End Get
			Set(ByVal value As Integer)
				m_HomeErrors = value
			End Set
		End Property

		<DataMember(Name:="AutoErrors", EmitDefaultValue:=False)>
		Private m_AutoErrors As Integer

		Public Property AutoErrors() As Integer
			Get
				Return m_AutoErrors
			End Get
			Set(ByVal value As Integer)
				m_AutoErrors = value
			End Set
		End Property

	End Class

	''' <summary>
	''' The request needs no data beyond what RequestDataBase holds, so the summary is asked for
	''' with an otherwise empty RequestData.
	''' </summary>
	<MessageContract(WrapperName:="NCFBatchSummary.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="NCFBatchSummary.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
