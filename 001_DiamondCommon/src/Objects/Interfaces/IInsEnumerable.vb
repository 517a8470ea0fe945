Namespace Objects.Interfaces
    ''' <summary>
    ''' The query operations of an InsCollection: filters that return a new collection of the same
    ''' items, and projections of one value per item.
    ''' </summary>
    Public Interface IInsEnumerable(Of T As IInsObject)
        Inherits IEnumerable(Of T)

        Overloads Function Filter(ByVal conditionFunction As Func(Of T, Boolean)) As InsCollection(Of T)

        Overloads Function Filter(ByVal conditionFunction As Func(Of T, Boolean), ByVal distinctComparer As Func(Of T, T, Boolean), ByVal comparerhash As Func(Of T, Integer)) As InsCollection(Of T)

        Function FilterDistinct(ByVal distinctComparer As Func(Of T, T, Boolean), ByVal comparerhash As Func(Of T, Integer)) As InsCollection(Of T)

        Function GetFieldValuesForGivenType(Of R)(ByVal valueFunction As Func(Of T, R)) As IEnumerable(Of R)

        Function GetFieldValuesInCommaDelimitedFormatForGivenType(Of R)(ByVal valueFunction As Func(Of T, R)) As String

    End Interface
End Namespace
