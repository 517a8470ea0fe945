' Defines the messages for reading a process's status. The request names an execution log and a
' detail number within it, and the response returns one execution log detail entry.
Option Explicit On
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EOPProcessService.GetProcessStatus
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ExecutionLogId", EmitDefaultValue:=False)>
		Private m_ExecutionLogId As Integer

		''' <summary>
		''' The detail number is a Short, so it ranges from -32768 to 32767. A value of 0 is omitted
		''' from the message and read back as 0.
		''' </summary>
		<DataMember(Name:="ExecutionLogDetailNumber", EmitDefaultValue:=False)>
		Private m_ExecutionLogDetailNumber As Short

		Public Property ExecutionLogId() As Integer
			Get
				Return m_ExecutionLogId
			End Get
			Set(ByVal value As Integer)
				m_ExecutionLogId = value
			End Set
		End Property

		Public Property ExecutionLogDetailNumber() As Short
			Get
				Return m_ExecutionLogDetailNumber
			End Get
			Set(ByVal value As Short)
				m_ExecutionLogDetailNumber = value
			End Set
		End Property

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' When no entry is set, this member is left out and the receiver gets Nothing, so callers
		''' must check for it before use.
		''' </summary>
		<DataMember(Name:="ExecutionLogDetailEntry", EmitDefaultValue:=False)>
		Private m_ExecutionLogDetailEntry As Objects.EndOfPeriod.ExecutionLogDetail

		Public Property ExecutionLogDetailEntry() As Objects.EndOfPeriod.ExecutionLogDetail
			Get
				Return m_ExecutionLogDetailEntry
			End Get
			Set(ByVal value As Objects.EndOfPeriod.ExecutionLogDetail)
				m_ExecutionLogDetailEntry = value
			End Set
		End Property

	End Class
	<MessageContract(WrapperName:="GetProcessStatus.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="GetProcessStatus.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class

End Namespace
