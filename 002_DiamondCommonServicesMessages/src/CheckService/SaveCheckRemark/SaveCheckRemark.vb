' Defines the SaveCheckRemark messages. The request carries remark text and the id of the check it
' belongs to, and the response declares no members of its own.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace CheckService.SaveCheckRemark

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CheckRemark", EmitDefaultValue:=False)>
		Private m_CheckRemark As String = String.Empty

		<DataMember(Name:="CheckId", EmitDefaultValue:=False)>
		Private m_CheckId As Integer

		Public Property CheckRemark As String
			Get
				Return Me.m_CheckRemark
			End Get
			Set(value As String)
				Me.m_CheckRemark = value
			End Set
		End Property

		Public Property CheckId As Integer
			Get
				Return Me.m_CheckId
			End Get
			Set(value As Integer)
				Me.m_CheckId = value
			End Set
		End Property

		''' <summary>
		''' A whitespace-only remark is sent as no element at all, so the receiver gets String.Empty
		''' rather than the spaces.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_CheckRemark) Then
				Me.m_CheckRemark = Nothing
			End If
		End Sub

		''' <summary>
		''' Returns the sender's field to String.Empty after writing.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_CheckRemark Is Nothing Then
				Me.m_CheckRemark = String.Empty
			End If
		End Sub

		''' <summary>
		''' Covers remarks omitted from the message, which arrive as Nothing because initializers
		''' are not run.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If Me.m_CheckRemark Is Nothing Then
				Me.m_CheckRemark = String.Empty
			End If
		End Sub

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="SaveCheckRemark.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveCheckRemark.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
