' Base class the request and response message bases derive from. It re-declares Equals,
' ReferenceEquals, ToString, GetHashCode and GetType with EditorBrowsable Never so they are hidden
' from IntelliSense on message types, and each one delegates to the base or Object implementation,
' so behaviour does not change.
Imports System.ComponentModel
Imports System.ServiceModel
Imports Diamond.Common.Objects

<Serializable()>
<MessageContract>
Public Class MessageBase

#Region "Hidden Members"

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function Equals(ByVal o As Object) As Boolean
        Return MyBase.Equals(o)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shared Shadows Function Equals(ByVal o1 As Object, ByVal o2 As Object) As Boolean
        Return Object.Equals(o1, o2)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shared Shadows Function ReferenceEquals(ByVal o1 As Object, ByVal o2 As Object) As Boolean
        Return Object.ReferenceEquals(o1, o2)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides Function ToString() As String
        Return MyBase.ToString()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides Function GetHashCode() As Integer
        Return MyBase.GetHashCode()
    End Function

    ''' <summary>
    ''' Object.GetType cannot be overridden, so it is shadowed instead; MyBase.GetType still returns
    ''' the runtime type of the instance.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Function [GetType]() As Type
        Return MyBase.GetType()
    End Function

#End Region 'Hidden Members

End Class
