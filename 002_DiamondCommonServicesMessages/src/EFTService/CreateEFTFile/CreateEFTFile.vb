' Defines the messages for creating an EFT file. The request names the EFT group and may carry a
' collection of account pre-note entries. The response adds no fields to its base class, and both
' classes are wrapped in message contracts named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.CreateEFTFile

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="EFTGroupID", EmitDefaultValue:=False)>
		Private m_EFTGroupID As Integer

		''' <summary>
		''' The wire name is spelled EFTAccoutImagePreNotes, and both ends must use exactly that
		''' string. A Nothing collection is not written at all and arrives as Nothing.
		''' </summary>
		<DataMember(Name:="EFTAccoutImagePreNotes", EmitDefaultValue:=False)>
		Private m_EFTAccountImagePreNotes As Objects.InsCollection(Of Objects.Billing.EFTAccountImagePreNote)

		Public Property EFTGroupID() As Integer
			Get
				Return m_EFTGroupID
			End Get
			Set(ByVal value As Integer)
				m_EFTGroupID = value
			End Set
		End Property

		Public Property EFTAccoutImagePreNotes() As Objects.InsCollection(Of Objects.Billing.EFTAccountImagePreNote)
			Get
				Return m_EFTAccountImagePreNotes
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Billing.EFTAccountImagePreNote))
				m_EFTAccountImagePreNotes = value
			End Set
		End Property

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class
	<MessageContract(WrapperName:="CreateEFTFile.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="CreateEFTFile.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
