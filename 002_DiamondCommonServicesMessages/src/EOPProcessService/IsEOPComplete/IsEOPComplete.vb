' Defines the messages for asking whether end-of-period processing is complete for a period type,
' a system date and an execution log. The response holds a single Boolean result, and every member
' omits its default value on the wire.
Option Explicit On
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EOPProcessService.IsEOPComplete
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The enum value backed by 0 is not written and is read back as that same value.
		''' </summary>
		<DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
		Private m_PeriodTypeId As Enums.EndOfPeriod.PeriodType

		''' <summary>
		''' An unset Date equals Date.MinValue, which EmitDefaultValue:=False leaves out, and the
		''' receiver reads Date.MinValue back.
		''' </summary>
		<DataMember(Name:="SystemDate", EmitDefaultValue:=False)>
		Private m_SystemDate As Date

		''' <summary>
		''' An execution log ID of 0 is omitted and arrives as 0.
		''' </summary>
		<DataMember(Name:="ExecutionLogId", EmitDefaultValue:=False)>
		Private m_ExecutionLogId As Integer

		Public Property PeriodTypeId() As Enums.EndOfPeriod.PeriodType
			Get
				Return m_PeriodTypeId
			End Get
			Set(ByVal value As Enums.EndOfPeriod.PeriodType)
				m_PeriodTypeId = value
			End Set
		End Property

		Public Property SystemDate() As Date
			Get
				Return m_SystemDate
			End Get
			Set(ByVal value As Date)
				m_SystemDate = value
			End Set
		End Property

		Public Property ExecutionLogId() As Integer
			Get
				Return m_ExecutionLogId
			End Get
			Set(ByVal value As Integer)
				m_ExecutionLogId = value
			End Set
		End Property

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False result is not emitted, and the receiver gets False by default.
		''' </summary>
		<DataMember(Name:="Result", EmitDefaultValue:=False)>
		Private m_Result As Boolean

		Public Property Result() As Boolean
			Get
				Return m_Result
			End Get
			Set(ByVal value As Boolean)
				m_Result = value
			End Set
		End Property

	End Class
	<MessageContract(WrapperName:="IsEOPComplete.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="IsEOPComplete.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class

End Namespace
