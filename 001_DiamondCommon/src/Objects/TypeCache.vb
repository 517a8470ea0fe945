Imports System.Collections.Concurrent

Namespace Objects
    ''' <summary>
    ''' Represents a cache of values created by the given diamond value factory.
    ''' </summary>
    ''' <typeparam name="T">The type of object used to make the key to the dictionary.</typeparam>
    ''' <typeparam name="V">The result type of the calculation.</typeparam>
    Public Class TypeCache(Of T, V)
        ''' <summary>
        ''' Represents the conncurrent dictionary that the values are stored in.
        ''' </summary>
        Private ReadOnly Cache As New ConcurrentDictionary(Of T, V)

        ''' <summary>
        ''' Represents the function that can be used to get the value based on the thread safe dictionary.
        ''' </summary>
        Private ReadOnly ValueFactory As Func(Of T, V)

        ''' <summary>
        ''' Creates a new instance of the Type Cache
        ''' </summary>
        ''' <param name="valueFactory">The value factory used to build values based on keys.</param>
        Public Sub New(valueFactory As Func(Of T, V))
            ' Cache belongs to each instance, so an entry made by one instance's factory is
            ' returned only by that instance. Entries are never removed.
            Me.ValueFactory = valueFactory
        End Sub

        ''' <summary>
        ''' Gets the value by either retrieving it from the cache or calculating it using the value factory func.
        ''' </summary>
        ''' <param name="t">Represents the current method that can be passed to the value factory.</param>
        ''' <returns>V is returned based on whether or not the dictionary contains V or whether value factory returned V after method call given t.</returns>
        Public Function [Get](t As T) As V
            ' A Nothing key returns the default of V without calling the factory. Under contention
            ' GetOrAdd may run the factory more than once but keeps one result.
            Return If(t Is Nothing, Nothing, Cache.GetOrAdd(t, Function(x) ValueFactory(x)))
        End Function
    End Class
End Namespace
