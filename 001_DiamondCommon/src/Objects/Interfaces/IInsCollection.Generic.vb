Imports System.Collections.Generic

Namespace Objects.Interfaces
	''' <summary>
	''' Provides a generic interface for collections of insurance objects that 
	''' implement .<see cref="IInsObject"></see>
	''' <example>
	'''   [MyBase.GetInsCollection][MyBase.UpdateInsCollection][MyBase.DeleteRemovedItems]
	'''   return Value if the ins collection was successfully saved
	'''   See example to MyBase.GetInsCollection to see an example of how to 
	'''   save an InsCollection.
	''' </example>
	''' </summary>
    Public Interface IInsCollection(Of T As IInsObject)
        Inherits IInsCollection, IList(Of T), ComponentModel.IBindingList, IInsEnumerable(Of T)

        ''' <summary>
        ''' if check is found returns index, else -1
        ''' </summary>
        Function IndexForItem(ByVal check As T) As Integer

    End Interface

End Namespace
