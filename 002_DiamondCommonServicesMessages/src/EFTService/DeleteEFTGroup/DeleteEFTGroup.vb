' Defines the messages for deleting an EFT group by its ID, with a response that reports success.
' Both travel in message contracts named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.DeleteEFTGroup

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The member name ends in a lowercase d (EFTGroupId), unlike EFTGroupID in the other EFT
		''' requests. An ID of 0 is not sent.
		''' </summary>
		<DataMember(Name:="EFTGroupId", EmitDefaultValue:=False)>
		Private m_EFTGroupId As Integer

		Public Property EFTGroupId() As Integer
			Get
				Return m_EFTGroupId
			End Get
			Set(ByVal value As Integer)
				m_EFTGroupId = value
			End Set
		End Property

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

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
	<MessageContract(WrapperName:="DeleteEFTGroup.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="DeleteEFTGroup.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
