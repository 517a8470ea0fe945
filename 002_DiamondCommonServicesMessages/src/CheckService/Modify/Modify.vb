' Defines the Modify messages. The request carries a check item, its id and a collection of check
' payees, and the response reports an UpdateCheckStatus value.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Diagnostics

Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.Modify

	''' <summary>
	''' KnownType registers CheckPayee with the serializer for the payee collection.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(CheckPayee))>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CheckItem", EmitDefaultValue:=False)>
		Private m_CheckItem As CheckItem

		<DataMember(Name:="CheckPayeeArray", EmitDefaultValue:=False)>
		Private m_CheckPayeeArray As InsCollection(Of CheckPayee)

		<DataMember(Name:="CheckItemId", EmitDefaultValue:=False)>
		Private m_CheckItemId As Integer

		''' <summary>
		''' The constructor runs only when code creates the request. The serializer builds received
		''' instances without it, so on that side the collection is whatever the message held, and
		''' Nothing if the member was omitted.
		''' </summary>
		Public Sub New()

			Me.m_CheckPayeeArray = New InsCollection(Of CheckPayee)()

		End Sub

		Public Property CheckItem As CheckItem
			Get
				Return Me.m_CheckItem
			End Get
			Set(value As CheckItem)
				Me.m_CheckItem = value
			End Set
		End Property

		''' <summary>
		''' Read-only, so callers add payees to the existing collection rather than replacing it.
		''' </summary>
		Public ReadOnly Property CheckPayeeArray As InsCollection(Of CheckPayee)
			Get
				Return Me.m_CheckPayeeArray
			End Get
		End Property

		Public Property CheckItemId As Integer
			Get
				Return Me.m_CheckItemId
			End Get
			Set(value As Integer)
				Me.m_CheckItemId = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The enum member equal to zero is the default, so that status is not written and reads
		''' back as zero.
		''' </summary>
		<DataMember(Name:="UpdateCheckStatus", EmitDefaultValue:=False)>
		Private m_UpdateCheckStatus As Global.Diamond.Common.Enums.Checks.UpdateCheckStatus

		Public Property UpdateCheckStatus As Global.Diamond.Common.Enums.Checks.UpdateCheckStatus
			Get
				Return Me.m_UpdateCheckStatus
			End Get
			Set(value As Global.Diamond.Common.Enums.Checks.UpdateCheckStatus)
				Me.m_UpdateCheckStatus = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="Modify.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="Modify.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
