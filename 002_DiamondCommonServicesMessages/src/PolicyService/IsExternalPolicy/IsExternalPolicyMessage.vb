' Defines the message pair that asks whether a policy is external. The request can name the policy
' by number, by id and by image number, and the response returns one IsExternal flag. The
' request's serialization callbacks keep PolicyNumber from being Nothing for callers, while still
' letting a blank number drop out of the message.
#Region " Imports "

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

Namespace PolicyService.IsExternalPolicy
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

#Region " Private Variables "

	<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
	Private m_PolicyNumber As String = String.Empty

	<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
	Private m_PolicyId As Int32

	<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
	Private m_PolicyImageNum As Int32

#End Region

#Region " Public Properties "

	Public Property PolicyNumber() As String
		Get
			Return m_PolicyNumber
		End Get
		Set(value As String)
			m_PolicyNumber = value
		End Set
	End Property

	Public Property PolicyId() As Int32
		Get
			Return m_PolicyId
		End Get
		Set(value As Int32)
			m_PolicyId = value
		End Set
	End Property

	Public Property PolicyImageNum() As Int32
		Get
			Return m_PolicyImageNum
		End Get
		Set(value As Int32)
			m_PolicyImageNum = value
		End Set
	End Property

#End Region

	<OnSerializing>
	Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
		' Blank or whitespace-only numbers are set to Nothing so that EmitDefaultValue omits them.
		' For example, "  " is sent with no PolicyNumber element at all.
		If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
			m_PolicyNumber = Nothing
		End If
	End Sub

	<OnSerialized>
	Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
		' Restores String.Empty after writing, so the sender's object does not keep the Nothing
		' set before serialization. A whitespace value such as "  " ends up as String.Empty, not
		' as its original text.
		If m_PolicyNumber Is Nothing Then
			m_PolicyNumber = String.Empty
		End If
	End Sub

	<OnDeserialized>
	Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
		' When the element was absent, the field stays Nothing because the serializer does not run
		' field initializers, so it is reset to String.Empty here.
		If m_PolicyNumber Is Nothing Then
			m_PolicyNumber = String.Empty
		End If
	End Sub

End Class

<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

#Region " Private Variables "
	''' <summary>
	''' Holds IsExternal flag
	''' </summary>
	<DataMember(Name:="IsExternal", EmitDefaultValue:=False)>
	Private m_IsExternal As Boolean

#End Region

#Region " Public Properties "

	''' <summary>
	''' Gets or sets IsExternal flag.
	''' </summary>
	Public Property IsExternal() As Boolean
		Get
			Return m_IsExternal
		End Get
		Set(value As Boolean)
			m_IsExternal = value
		End Set
	End Property

#End Region

End Class

<MessageContract(WrapperName:="IsExternalPolicy.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="IsExternalPolicy.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
