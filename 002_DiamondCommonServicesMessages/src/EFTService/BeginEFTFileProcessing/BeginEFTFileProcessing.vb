' Defines the messages that start EFT file processing for one group. The request carries the group
' ID and the response reports success. Each data class travels inside a message contract whose
' wrapper name identifies the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.BeginEFTFileProcessing

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' With EmitDefaultValue off, an ID of 0 is not written, and the receiver reads the absent
		''' member back as 0.
		''' </summary>
		<DataMember(Name:="EFTGroupID", EmitDefaultValue:=False)>
		Private m_EFTGroupID As Integer

		Public Property EFTGroupID() As Integer
			Get
				Return m_EFTGroupID
			End Get
			Set(ByVal value As Integer)
				m_EFTGroupID = value
			End Set
		End Property
	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False result is left out of the message, and the receiver still sees False because
		''' that is the Boolean default.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class
	<MessageContract(WrapperName:="BeginEFTFileProcessing.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="BeginEFTFileProcessing.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
