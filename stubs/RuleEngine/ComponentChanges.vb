' Stands in for the outside rule-engine library (Ralrolor.RuleEngine.Common), which no registry serves:
' the change record that version compares and merges produce, and the module that builds them.
Imports System.Runtime.Serialization

Namespace Ralrolor.RuleEngine.Common

    ''' <summary>
    ''' One change found when two versions of a component are compared. ComponentId holds the
    ''' key column values of a changed table row (Nothing for a plain property change), in key order.
    ''' </summary>
    <Serializable(), DataContract()>
    Public Class ComponentChanges

        <DataMember()> Public Property Summary As String
        <DataMember()> Public Property PropertyChanged As String
        <DataMember()> Public Property NewValue As Object
        <DataMember()> Public Property Order As Integer
        <DataMember()> Public Property ComponentId As Dictionary(Of String, String)
        <DataMember()> Public Property WorkspaceKey As Integer

        Public Overrides Function ToString() As String
            Return Summary
        End Function

    End Class

    Public Module Common

        ''' <summary>
        ''' Adds one change record built from the arguments to the list.
        ''' </summary>
        Public Sub AddComponentChangesToList(changes As List(Of ComponentChanges), summary As String, propertyChanged As String,
                                             newValue As Object, order As Integer, componentId As Dictionary(Of String, String),
                                             workspaceKey As Integer)
            changes.Add(New ComponentChanges With {.Summary = summary, .PropertyChanged = propertyChanged, .NewValue = newValue,
                                                   .Order = order, .ComponentId = componentId, .WorkspaceKey = workspaceKey})
        End Sub

        ''' <summary>
        ''' The summaries of the changes, one a line, in list order. Nothing gives an empty string.
        ''' </summary>
        Public Function ConvertComponentChangesToString(changes As List(Of ComponentChanges)) As String
            If changes Is Nothing Then Return String.Empty
            Return String.Join(Environment.NewLine, changes.Where(Function(c) c IsNot Nothing).Select(Function(c) c.Summary))
        End Function

    End Module

End Namespace
