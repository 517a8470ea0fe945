Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace StatsExportService.ProcessStats

    ''' <summary>
    ''' The request object used to run stat process.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' With EmitDefaultValue False, an unset InsDateTime, a zero id or a null string is left
		''' out of the message, and the receiver sees the type default.
		''' </summary>
		<DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
		Private m_StartDate As InsDateTime

		<DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
		Private m_EndDate As InsDateTime

		<DataMember(Name:="LobId", EmitDefaultValue:=False)> _
		Private m_LobId As Integer

		''' <summary>
		''' The string fields start as empty so callers can read them without a null check; the
		''' serialization hooks below keep that true.
		''' </summary>
		<DataMember(Name:="FileName", EmitDefaultValue:=False)> _
		Private m_FileName As String = String.Empty

		<DataMember(Name:="StatsBureauNum", EmitDefaultValue:=False)> _
		Private m_StatsBureauNum As String = String.Empty

		<DataMember(Name:="StatsBureauName", EmitDefaultValue:=False)> _
		Private m_StatsBureauName As String = String.Empty

		<DataMember(Name:="StatsReportingOptionId", EmitDefaultValue:=False)> _
		Private m_StatsReportingOptionId As Integer

#End Region

#Region " Properties "

		''' <summary>
		''' The start date to run the stats for.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property StartDate() As InsDateTime
			Get
				Return Me.m_StartDate
			End Get
			Set(ByVal value As InsDateTime)
				Me.m_StartDate = value
			End Set
		End Property

		''' <summary>
		''' The end date to run the stats for.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property EndDate() As InsDateTime
			Get
				Return Me.m_EndDate
			End Get
			Set(ByVal value As InsDateTime)
				Me.m_EndDate = value
			End Set
		End Property

		''' <summary>
		'''  The specific Line of Business Id.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property LobId() As Integer
			Get
				Return Me.m_LobId
			End Get
			Set(ByVal value As Integer)
				Me.m_LobId = value
			End Set
		End Property

		''' <summary>
		''' A filename for the generated stat file.
		''' Will be used within the scheduled tasks
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property FileName() As String
			Get
				Return Me.m_FileName
			End Get
			Set(ByVal value As String)
				Me.m_FileName = value
			End Set
		End Property

		''' <summary>
		''' A number that will allow the Statistics to 
		''' understand which states to generate the stats for.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property StatsBureauNum() As String
			Get
				Return Me.m_StatsBureauNum
			End Get
			Set(ByVal value As String)
				Me.m_StatsBureauNum = value
			End Set
		End Property

		''' <summary>
		''' The friendly name of the Stats Bureau Num.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property StatsBureauName() As String
			Get
				Return Me.m_StatsBureauName
			End Get
			Set(ByVal value As String)
				Me.m_StatsBureauName = value
			End Set
		End Property

		''' <summary>
		''' Property used to determine how stats should be reported
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property StatsReportingOptionId() As Integer
			Get
				Return Me.m_StatsReportingOptionId
			End Get
			Set(ByVal value As Integer)
				Me.m_StatsReportingOptionId = value
			End Set
		End Property

#End Region

#Region " Serialization "

		''' <summary>
		''' Blank or whitespace-only strings are nulled so they are omitted from the message; for
		''' example "  " is sent as absent and read back as an empty string.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_FileName) Then
				Me.m_FileName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_StatsBureauNum) Then
				Me.m_StatsBureauNum = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_StatsBureauName) Then
				Me.m_StatsBureauName = Nothing
			End If

		End Sub

		''' <summary>
		''' Restores the empty strings nulled above, so the sending instance looks unchanged after
		''' serialization.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_FileName Is Nothing Then
				Me.m_FileName = String.Empty
			End If
			If Me.m_StatsBureauNum Is Nothing Then
				Me.m_StatsBureauNum = String.Empty
			End If
			If Me.m_StatsBureauName Is Nothing Then
				Me.m_StatsBureauName = String.Empty
			End If

		End Sub

		''' <summary>
		''' Members left out of the message arrive as Nothing because field initializers do not run
		''' on deserialization; this puts back the empty-string default.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If Me.m_FileName Is Nothing Then
				Me.m_FileName = String.Empty
			End If
			If Me.m_StatsBureauNum Is Nothing Then
				Me.m_StatsBureauNum = String.Empty
			End If
			If Me.m_StatsBureauName Is Nothing Then
				Me.m_StatsBureauName = String.Empty
			End If

		End Sub

#End Region

	End Class

End Namespace
