' Holds one change detail (before value, after value, description) and converts lists of them to
' and from a JSON array string with Newtonsoft.Json. Serialize and Deserialize are built as a
' pair: a null or empty list becomes an empty string, and a blank string reads back as an empty
' sequence instead of Nothing.
Imports Newtonsoft.Json


Namespace Objects
    <DebuggerDisplay("{Description,nq}")>
    <Serializable>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ChangeLogEntryDetail

        <System.Runtime.Serialization.DataMember(
            EmitDefaultValue:=False
        )>
        Public Property [After] As String

        <System.Runtime.Serialization.DataMember(
            EmitDefaultValue:=False
        )>
        Public Property [Before] As String

        <System.Runtime.Serialization.DataMember(
            EmitDefaultValue:=False
        )>
        Public Property [Description] As String

        Public Shared Function Deserialize(value As String) As IEnumerable(Of ChangeLogEntryDetail)
            If String.IsNullOrWhiteSpace(value) Then Return Enumerable.Empty(Of ChangeLogEntryDetail)()
            ' Non-blank input must be a JSON array of these objects; the JSON literal null yields
            ' Nothing here, not an empty sequence.
            Return JsonConvert.DeserializeObject(Of ChangeLogEntryDetail())(value)
        End Function

        Public Shared Function Serialize(items As IEnumerable(Of ChangeLogEntryDetail)) As String
            ' items?.Any is Nothing when items is Nothing, so If(..., False) treats a null list
            ' the same as an empty one.
            If Not If(items?.Any, False) Then Return String.Empty
            Return JsonConvert.SerializeObject(items)
        End Function


    End Class
End Namespace
