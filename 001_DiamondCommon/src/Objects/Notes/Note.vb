Imports System.Runtime.Serialization

Namespace Objects.Notes

    ''' <summary>
    ''' Represents a note. AgencyNote and ClientNote add the key of the record the note belongs to.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(AgencyNote)), KnownType(GetType(ClientNote))>
    Public Class Note
        Inherits InsObject

        ''' <summary>
        ''' Loads a new instance of a <see cref="Note"/>.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
