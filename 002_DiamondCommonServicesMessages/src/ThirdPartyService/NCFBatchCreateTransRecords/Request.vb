' Defines the WCF messages for creating NCF batch transaction records. The request names a LobId
' and can carry a BackgroundWorker, and the response reports how many records were processed.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.NCFBatchCreateTransRecords

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A LobId of zero is omitted from the message and reads back as zero.
		''' </summary>
		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Private m_LobId As Integer

		Public Property LobId() As Integer
			Get
				Return m_LobId
			End Get
			Set(ByVal value As Integer)
				m_LobId = value
			End Set
		End Property

		''' <summary>
		''' Marked as a data member, so it is part of the contract. When left as Nothing, it is
		''' simply not written because of EmitDefaultValue:=False.
		''' </summary>
		<DataMember(Name:="BackgroundWorker", EmitDefaultValue:=False)>
		Private m_BackgroundWorker As ComponentModel.BackgroundWorker

		Public Property BackgroundWorker() As ComponentModel.BackgroundWorker
			Get
				Return m_BackgroundWorker
			End Get
			Set(ByVal value As ComponentModel.BackgroundWorker)
				m_BackgroundWorker = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A count of zero is omitted, so an absent element and zero processed records read the
		''' same.
		''' </summary>
		<DataMember(Name:="NumberOfRecordsProcessed", EmitDefaultValue:=False)>
		Private m_NumberOfRecordsProcessed As Integer

		Public Property NumberOfRecordsProcessed() As Integer
			Get
				Return m_NumberOfRecordsProcessed
			End Get
			Set(ByVal value As Integer)
				m_NumberOfRecordsProcessed = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="NCFBatchCreateTransRecords.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="NCFBatchCreateTransRecords.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
