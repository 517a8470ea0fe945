Imports System.Runtime.Serialization

Namespace Objects.Notes
    ''' <summary>
    ''' Represents a Client note.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClientNote
        Inherits Note
#Region " Data Fields "

        ''' <summary>
        ''' The Client ID, it stores the value of a client that has a note.
        ''' </summary>
        ''' <remarks>LoadKey01</remarks>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As Integer

#End Region
#Region " New "

        ''' <summary>
        ''' Loads a new instance of a <see cref="ClientNote"/>.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
#End Region
#Region " Interface "

        Public Property ClientId() As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal Value As Integer)
                ' This setter assigns the field directly instead of calling SetFieldValue. A
                ' ClientId of 0 is not written because of EmitDefaultValue False and reads back as
                ' 0.
                m_ClientId = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
