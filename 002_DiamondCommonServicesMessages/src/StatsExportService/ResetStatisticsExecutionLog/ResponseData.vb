' Response payload returned after a reset, holding one integer CancelledUsersId; the constructor
' only chains to the base class.
Imports System.Runtime.Serialization

Namespace StatsExportService.ResetStatisticsExecutionLog
    ''' <summary>
    ''' The responsedata object returned when a statistics process log is reset.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Fields "

	''' <summary>
	''' Left out of the message when zero, so a receiver then reads zero from the property.
	''' </summary>
	<DataMember(Name:="CancelledUsersId", EmitDefaultValue:=False)> _
	Private m_CancelledUsersId As Integer

#End Region

#Region " Properties "

	Public Property CancelledUsersId() As Integer
	  Get
		Return Me.m_CancelledUsersId
	  End Get
	  Set(ByVal value As Integer)
		Me.m_CancelledUsersId = value
	  End Set
	End Property
#End Region

#Region " Constructors "

	Public Sub New()
	  MyBase.New()
    End Sub

#End Region

  End Class

End Namespace
