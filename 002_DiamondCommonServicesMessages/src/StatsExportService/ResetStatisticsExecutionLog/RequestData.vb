' Request payload naming one statistics execution log by id, plus a SetExecutionEndDate flag; both
' are value types, so the serialization callbacks do nothing.
Imports System.Runtime.Serialization

Namespace StatsExportService.ResetStatisticsExecutionLog

  ''' <summary>
  ''' The service request object for reset statistics execution.
  ''' </summary>
  <DataContract()> _
  Public Class RequestData : Inherits RequestDataBase

#Region " Fields "

	''' <summary>
	''' Zero is not written to the message.
	''' </summary>
	<DataMember(Name:="StatisticsExecutionLogId", EmitDefaultValue:=False)> _
	Private m_StatisticsExecutionLogId As Integer

	''' <summary>
	''' Only a True value is written, since False is Boolean's default.
	''' </summary>
	<DataMember(Name:="SetExecutionEndDate", EmitDefaultValue:=False)> _
	Private m_SetExecutionEndDate As Boolean

#End Region

#Region " Properties "

	Public Property StatisticsExecutionLogId() As Integer
	  Get
		Return Me.m_StatisticsExecutionLogId
	  End Get
	  Set(ByVal value As Integer)
		Me.m_StatisticsExecutionLogId = value
	  End Set
	End Property

	Public Property SetExecutionEndDate() As Boolean
	  Get
		Return Me.m_SetExecutionEndDate
	  End Get
	  Set(ByVal value As Boolean)
		Me.m_SetExecutionEndDate = value
	  End Set
	End Property

#End Region

#Region " Serialization "

	''' <summary>
	''' No string fields exist here, so no blank-to-Nothing swap is needed before writing.
	''' </summary>
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		'Empty.
	End Sub

	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		'Empty.
	End Sub

	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		'Empty.
	End Sub

#End Region

  End Class

End Namespace
