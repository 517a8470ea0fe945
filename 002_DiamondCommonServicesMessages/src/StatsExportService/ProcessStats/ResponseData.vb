Imports System.Runtime.Serialization

Namespace StatsExportService.ProcessStats

    ''' <summary>
    ''' The response object for the process stats call.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' A False result is not written to the message, so a missing Success and a failed export
        ''' both read as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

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

#End Region

#Region " Constructors "

        ''' <summary>
		''' Creates a new instance of the class.
		''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Adds nothing to the base constructor.
            MyBase.New()
        End Sub

#End Region

	End Class

End Namespace
