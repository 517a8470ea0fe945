Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace StatsExportService.GenerateStatistics
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Fields "

		''' <summary>
		''' Success False and LogId 0 are left out of the message and read back as False and 0.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		<DataMember(Name:="LogId", EmitDefaultValue:=False)> _
		Private m_LogId As Integer

		''' <summary>
		''' Defaults to 1800-01-01, not Date.MinValue, so an unset start date is still sent; a
		''' message without it reads back as Date.MinValue.
		''' </summary>
		<DataMember(Name:="ExecutionStartDate", EmitDefaultValue:=False)> _
		Private m_ExecutionStartDate As Date = New Date(1800, 1, 1)


#End Region

#Region " Properties "

		''' <summary>
		''' True if the export was successful.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>
		''' The Log Id.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property LogId() As Integer
			Get
				Return Me.m_LogId
			End Get
			Set(ByVal value As Integer)
				Me.m_LogId = value
			End Set
		End Property

		''' <summary>
		''' The ExecutionStartDate.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property ExecutionStartDate() As Date
			Get
				Return Me.m_ExecutionStartDate
			End Get
			Set(ByVal value As Date)
				Me.m_ExecutionStartDate = Value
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
