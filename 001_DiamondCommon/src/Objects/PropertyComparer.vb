Imports System.ComponentModel

Namespace Objects
    ''' <summary>
    ''' Compares two items by the value of one property, for the data-binding sort of
    ''' InsCollection (ApplySortCore). Nothing sorts before any value; values that implement
    ''' IComparable are compared directly, others by their text.
    ''' </summary>
    Public Class PropertyComparer(Of T)
        Implements IComparer(Of T)

        Private ReadOnly m_Property As PropertyDescriptor
        Private ReadOnly m_Direction As ListSortDirection

        Public Sub New(ByVal [property] As PropertyDescriptor, ByVal direction As ListSortDirection)
            m_Property = [property]
            m_Direction = direction
        End Sub

        Public Function Compare(ByVal x As T, ByVal y As T) As Integer Implements IComparer(Of T).Compare
            Dim xValue As Object = If(x Is Nothing, Nothing, m_Property.GetValue(x))
            Dim yValue As Object = If(y Is Nothing, Nothing, m_Property.GetValue(y))
            Dim result As Integer
            If xValue Is Nothing AndAlso yValue Is Nothing Then
                result = 0
            ElseIf xValue Is Nothing Then
                result = -1
            ElseIf yValue Is Nothing Then
                result = 1
            ElseIf TypeOf xValue Is IComparable Then
                result = DirectCast(xValue, IComparable).CompareTo(yValue)
            ElseIf xValue.Equals(yValue) Then
                result = 0
            Else
                result = String.Compare(xValue.ToString(), yValue.ToString(), StringComparison.CurrentCulture)
            End If
            Return If(m_Direction = ListSortDirection.Descending, -result, result)
        End Function

    End Class
End Namespace
