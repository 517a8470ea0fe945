' Defines the request payload for policy cancellation information, carrying a policy number, a
' policy id and a policy image number. A blank policy number is dropped from the message on write
' and restored to String.Empty afterwards on both sides.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingIntegrationService.GetPolicyCancellationInformation
	''' <summary>
	''' The explicit contract name keeps this type distinct from the other classes named RequestData
	''' in this project.
	''' </summary>
	<DataContract(Name:="GetPolicyCancellationInformationRequestData")>
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()
			MyBase.New()
		End Sub

		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Private m_PolicyNumber As String
		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(value As String)
				m_PolicyNumber = value
			End Set
		End Property

		''' <summary>
		''' PolicyId and PolicyImageNum of 0 are omitted and read back as 0.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer
		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
				m_PolicyNumber = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_PolicyNumber Is Nothing Then
				m_PolicyNumber = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_PolicyNumber Is Nothing Then
				m_PolicyNumber = String.Empty
			End If
		End Sub
	End Class

End Namespace
