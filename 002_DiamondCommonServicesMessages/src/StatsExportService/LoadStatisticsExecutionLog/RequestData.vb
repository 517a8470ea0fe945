' Request payload selecting statistics execution logs by a date range, a single log id or a
' last-log flag; every member is a value type, so the serialization callbacks have nothing to
' adjust.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace StatsExportService.LoadStatisticsExecutionLog
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' Starts at 1800-01-01 rather than Date's default, so with EmitDefaultValue False it is
		''' still written out unless the caller sets it to Date's default value.
		''' </summary>
		<DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
		Private m_StartDate As New Date(1800, 1, 1)

		''' <summary>
		''' Same starting value and emission rule as the start date.
		''' </summary>
		<DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
		Private m_EndDate As New Date(1800, 1, 1)

		''' <summary>
		''' Zero is left out of the message.
		''' </summary>
		<DataMember(Name:="StatisticsExecutionLogId", EmitDefaultValue:=False)> _
		Private m_StatisticsExecutionLogId As Integer

		''' <summary>
		''' False is left out of the message, so only a True flag is sent.
		''' </summary>
		<DataMember(Name:="LoadLastLog", EmitDefaultValue:=False)> _
		Private m_LoadLastLog As Boolean

#End Region

#Region " Properties "

		''' <summary>
		''' The start date.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property StartDate() As Date
			Get
				Return Me.m_StartDate
			End Get
			Set(ByVal value As Date)
				Me.m_StartDate = value
			End Set
		End Property

		''' <summary>
		''' The end date.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property EndDate() As Date
			Get
				Return Me.m_EndDate
			End Get
			Set(ByVal value As Date)
				Me.m_EndDate = value
			End Set
		End Property

		''' <summary>
		''' The statistics execution log id.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property StatisticsExecutionLogId() As Integer
			Get
				Return Me.m_StatisticsExecutionLogId
			End Get
			Set(ByVal value As Integer)
				Me.m_StatisticsExecutionLogId = value
			End Set
		End Property

		''' <summary>
		''' We want to only load the last log in the DB.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property LoadLastLog() As Boolean
			Get
				Return Me.m_LoadLastLog
			End Get
			Set(ByVal value As Boolean)
				Me.m_LoadLastLog = value
			End Set
		End Property

#End Region

#Region " Serialization "

		''' <summary>
		''' Runs before writing; all fields are value types, so there are no empty strings to turn
		''' into Nothing.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

#End Region

	End Class
End Namespace
