' Request and response bodies for an operation keyed by a policy and one of its image numbers. The
' response reports success and returns a print identifier string. The response's three
' serialization hooks work in order: a blank identifier is left out of the message, and the field
' holds String.Empty rather than Nothing once writing or reading is done.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace BillingService.ComputeCarryDateAndSetCancelInfo

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				m_PolicyId = Value
			End Set
		End Property

		''' <summary>
		''' Zero is omitted from the message and read back as zero, because the serializer leaves
		''' any skipped field at its type's default.
		''' </summary>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer
		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set
				m_PolicyImageNum = Value
			End Set
		End Property

		Public Sub New()
		End Sub
	End Class

	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set
				m_Success = Value
			End Set
		End Property

		<DataMember(Name:="printGUID", EmitDefaultValue:=False)>
		Private m_printGUID As String
		Public Property printGUID As String
			Get
				Return m_printGUID
			End Get
			Set
				m_printGUID = Value
			End Set
		End Property
		
		''' <summary>
		''' Just before writing, an empty or whitespace value becomes Nothing, which is what lets
		''' EmitDefaultValue False drop the element.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			If String.IsNullOrWhiteSpace(m_printGUID) Then m_printGUID = Nothing
		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			' Restores the sender's field after writing; an input of "   " therefore ends as "".
			If m_printGUID Is Nothing Then m_printGUID = String.Empty
		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' A message without the element leaves the field Nothing, and this turns it into
			' String.Empty.
			If m_printGUID Is Nothing Then m_printGUID = String.Empty
		End Sub
	End Class

	<MessageContract(WrapperName:="ComputeCarryDateAndSetCancelInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="ComputeCarryDateAndSetCancelInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace	
