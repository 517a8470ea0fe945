' Response payload returning execution logs, whether a run is in progress and the last end date;
' each field is read and written directly by its property.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Statistics
Imports System.Runtime.Serialization

Namespace StatsExportService.LoadStatisticsExecutionLog
	''' <summary>
	''' Registers StatisticsExecutionLog as a known type so the serializer can handle the
	''' collection's items.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(StatisticsExecutionLog))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Fields"

		''' <summary>
		''' Omitted when Nothing; the getter does not create a collection, so callers should expect
		''' Nothing.
		''' </summary>
		<DataMember(Name:="StatisticsExecutionLogList", EmitDefaultValue:=False)> _
		Private m_StatisticsExecutionLogList As InsCollection(Of StatisticsExecutionLog)

		<DataMember(Name:="IsRunning", EmitDefaultValue:=False)> _
		Private m_IsRunning As Boolean

		''' <summary>
		''' Starts at 1800-01-01, which is not Date's default, so it is sent even when never set.
		''' </summary>
		<DataMember(Name:="LastEndDate", EmitDefaultValue:=False)> _
		Private m_LastEndDate As New Date(1800, 1, 1)

#End Region

#Region " Properties "

		Public Property StatisticsExecutionLogList() As InsCollection(Of StatisticsExecutionLog)
			Get
				Return Me.m_StatisticsExecutionLogList
			End Get
			Set(ByVal value As InsCollection(Of StatisticsExecutionLog))
				Me.m_StatisticsExecutionLogList = value
			End Set
		End Property

		Public Property IsRunning() As Boolean
			Get
				Return Me.m_IsRunning
			End Get
			Set(ByVal value As Boolean)
				Me.m_IsRunning = value
			End Set
		End Property

		Public Property LastEndDate() As Date
			Get
				Return Me.m_LastEndDate
			End Get
			Set(ByVal value As Date)
				Me.m_LastEndDate = value
			End Set
		End Property

#End Region

#Region " Constructors "

		''' <summary>
		''' Creates a new instance of the class.
		''' </summary>
		''' <remarks></remarks>
		Public Sub New()
			MyBase.New()
		End Sub

#End Region

	End Class
End Namespace
