Imports System.Runtime.Serialization

Namespace Objects.Notes

    ''' <summary>
    ''' The keys that locate a note (NoteSummary.NoteKey, and the note service's save and load-keys
    ''' messages). It is a child object, so it is a class like the other contracts.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class NoteKeyStruct
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
