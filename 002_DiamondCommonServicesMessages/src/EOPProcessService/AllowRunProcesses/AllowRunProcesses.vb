' Defines the messages that ask whether end-of-period processes may run for a given period type.
' The response returns a yes/no answer and a message. The response's hooks drop a blank message
' from the wire, and after serializing or deserializing they turn a missing message into an empty
' string.
Option Explicit On
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EOPProcessService.AllowRunProcesses
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The enum value backed by 0 is the default, so it is not written, and the receiver reads
		''' that same value.
		''' </summary>
		<DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
		Private m_PeriodTypeId As Enums.EndOfPeriod.PeriodType

		Public Property PeriodTypeId() As Enums.EndOfPeriod.PeriodType
			Get
				Return m_PeriodTypeId
			End Get
			Set(ByVal value As Enums.EndOfPeriod.PeriodType)
				m_PeriodTypeId = value
			End Set
		End Property

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The allow flag travels under the member name InitializationData, not AllowRun, and the
		''' other end must use that name. A False value is not written.
		''' </summary>
		<DataMember(Name:="InitializationData", EmitDefaultValue:=False)>
		Private m_AllowRun As Boolean

		<DataMember(Name:="Message", EmitDefaultValue:=False)>
		Private m_Message As String

		Public Property AllowRun() As Boolean
			Get
				Return m_AllowRun
			End Get
			Set(ByVal value As Boolean)
				m_AllowRun = value
			End Set
		End Property

		Public Property Message() As String
			Get
				Return m_Message
			End Get
			Set(ByVal value As String)
				m_Message = value
			End Set
		End Property

#Region "Service Serializable"
#Region "OnSerializing"
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' An empty or whitespace-only message is set to Nothing so that it is omitted from the
			' output.
			If String.IsNullOrWhiteSpace(m_Message) Then m_Message = Nothing
		End Sub

#End Region
#Region "OnSerialized"
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Resets Nothing to an empty string after writing, so the sender's Message property
			' does not return Nothing.
			If m_Message Is Nothing Then m_Message = String.Empty
		End Sub

#End Region
#Region "OnDeserialized"
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A message absent from the payload arrives as Nothing and is replaced with an empty
			' string.
			If m_Message Is Nothing Then m_Message = String.Empty
		End Sub

#End Region
#End Region

	End Class
	<MessageContract(WrapperName:="AllowRunProcesses.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="AllowRunProcesses.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class


End Namespace
