Imports System.Runtime.Serialization

Namespace SupportService.AttachForm
    ''' <summary>
    ''' The response object for attaching the form.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' False is not written, so a missing Success reads the same as a failure or a no-rows
        ''' result.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

#End Region

#Region " Properties "

        ''' <summary>
        ''' True if the action was successful, false if there
        ''' were no rows to process.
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
            MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
