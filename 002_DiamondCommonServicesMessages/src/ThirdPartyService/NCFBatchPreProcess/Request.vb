' Defines the WCF messages for NCF batch pre-processing: the request adds no members to
' RequestDataBase, and the response reports a processed-record count.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.NCFBatchPreProcess

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Zero is not written and reads back as zero.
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

	<MessageContract(WrapperName:="NCFBatchPreProcess.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="NCFBatchPreProcess.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
