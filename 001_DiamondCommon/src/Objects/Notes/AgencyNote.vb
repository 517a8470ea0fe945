Imports System.Runtime.Serialization

Namespace Objects.Notes

    ''' <summary>
    ''' Represents an Agency note.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class AgencyNote
        Inherits Note

#Region " Data Fields "

        ''' <summary>
        ''' The Agency ID, it stores the value of an agency that has a note.
        ''' </summary>
        ''' <remarks>LoadKey03</remarks>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

#End Region

#Region " New "

        ''' <summary>
        ''' Loads a new instance of a <see cref="AgencyNote"/>.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Interface "

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                ' This setter assigns the field directly instead of calling SetFieldValue. An
                ' AgencyId of 0 is not written because of EmitDefaultValue False and reads back as
                ' 0.
                m_AgencyId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
