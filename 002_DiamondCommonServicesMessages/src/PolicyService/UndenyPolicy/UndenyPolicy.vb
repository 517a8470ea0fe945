' Carries an UndenyPolicy call: the request holds a policy number and the response a success flag,
' each wrapped in a message contract. The request's serialization callbacks drop a blank policy
' number from the wire and leave the field as an empty string, never Nothing, after writing or
' reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.UndenyPolicy
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
		Private m_PolicyNumber As String
		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get

			Set(value As String)
				m_PolicyNumber = value
			End Set
		End Property

#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

		''' <summary>
		''' For example a policy number of two spaces is sent as no PolicyNumber element, after
		''' which OnSerialized leaves the sender's field as an empty string, not the original
		''' spaces.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
		End Sub

		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
		End Sub

		''' <summary>
		''' A message without the element yields an empty string here, so the reader never gets
		''' Nothing from PolicyNumber.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
		End Sub

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get

			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

	<MessageContract(WrapperName:="UndenyPolicy.Request")> _
	Public Class Request
		Inherits Common.Services.Messages.RequestBase(Of RequestData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

	<MessageContract(WrapperName:="UndenyPolicy.Response")> _
	Public Class Response
		Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

End Namespace
