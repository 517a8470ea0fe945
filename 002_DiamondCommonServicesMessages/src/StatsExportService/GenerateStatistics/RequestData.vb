Imports System.Runtime.Serialization

Namespace StatsExportService.GenerateStatistics
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' Unset dates hold 1800-01-01 rather than Date.MinValue, so EmitDefaultValue does not drop
		''' them and they are always sent.
		''' </summary>
		<DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
		Private m_StartDate As New Date(1800, 1, 1)

		<DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
		Private m_EndDate As New Date(1800, 1, 1)

		''' <summary>
		''' Defaults to one thread, and a Byte limits the count to 0-255. The value 1 is always
		''' sent; a message without it yields 0, since initializers do not run on deserialization.
		''' </summary>
		<DataMember(Name:="NumberOfThreads", EmitDefaultValue:=False)> _
		Private m_NumberOfThreads As Byte = 1

		<DataMember(Name:="ProcessPremium", EmitDefaultValue:=False)> _
		Private m_ProcessPremium As Boolean

		<DataMember(Name:="ProcessClaims", EmitDefaultValue:=False)> _
		Private m_ProcessClaims As Boolean

		<DataMember(Name:="CompanyStateLobIds", EmitDefaultValue:=False)> _
		Private m_CompanyStateLobIds As List(Of Integer)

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
		''' The number of threads.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property NumberOfThreads() As Byte
			Get
				Return Me.m_NumberOfThreads
			End Get
			Set(ByVal value As Byte)
				Me.m_NumberOfThreads = value
			End Set
		End Property

		''' <summary>
		''' True if we should process any statistics related to Premium.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property ProcessPremium() As Boolean
			Get
				Return Me.m_ProcessPremium
			End Get
			Set(ByVal value As Boolean)
				Me.m_ProcessPremium = value
			End Set
		End Property

		''' <summary>
		''' True if we should process any statistics related to Claims.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property ProcessClaims() As Boolean
			Get
				Return Me.m_ProcessClaims
			End Get
			Set(ByVal value As Boolean)
				Me.m_ProcessClaims = value
			End Set
		End Property

		''' <summary>
		''' A list of CompanyStateLobs.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property CompanyStateLobIds() As List(Of Integer)
			Get
				' Creates the list on first read so callers never get Nothing, including after a
				' message that carried no ids.
				If Me.m_CompanyStateLobIds Is Nothing Then
					Me.m_CompanyStateLobIds = New List(Of Integer)
				End If
				Return Me.m_CompanyStateLobIds
			End Get
			Set(ByVal value As List(Of Integer))
				Me.m_CompanyStateLobIds = value
			End Set
		End Property

#End Region

#Region " Serialization "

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
