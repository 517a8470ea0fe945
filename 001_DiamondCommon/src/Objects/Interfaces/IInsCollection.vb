Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Interfaces
	''' <summary>
	''' Provides a generic interface for collections of insurance objects .
	''' </summary>
    Public Interface IInsCollection
        Inherits IInsObject, IList, ICloneable, ComponentModel.IBindingList, IDisposable

        ''' <summary>
        ''' Checks whether the collection has any items, and if not, it sets the ShouldLoad flag to false. Used for performance gains.
        ''' </summary>
        Sub DetermineCollectionShouldLoad()

        ''' <summary>
        ''' Resets the ShouldLoad flag to true if items are found. Used for performance gains.
        ''' </summary>
        Sub ResetAfterLoad()

        ''' <summary>
        ''' Gets a comma delimited string of values from all items in list
        ''' </summary>
        ''' <returns>
        '''   Comma delimited string of values from all items in list
        ''' </returns>
        Function GetValuesInCommaDelimitedFormat() As String

        ''' <summary>
        ''' This determines whether or not the data needs to be loaded from the database
        ''' </summary>
        ''' <value>Sets to true described above, false if it is not</value>
        ''' <returns>Boolean value indicating whether or not data needs to be loaded from the database</returns>
        ''' <remarks>Defaults to True</remarks>
        Property ShouldLoad() As Boolean

        ''' <summary>
        '''   If the parent collection is in transaction mode, this will
        '''   return the index of the current item in the active collection
        '''   of the parent's current transaction item.  If the parent collection
        '''   is not in transaction mode, it will simply return the value of
        '''   CurrentItemIndex.  By using this property, changes made within
        '''   a parent collection's TransactionItem will be navigated on CurrentItemIndex
        '''   changes, rather than requiring a Commit or Rollback of those changes.
        ''' </summary>
        ReadOnly Property CurrentTransactionItemIndex() As Integer

        ''' <summary>
        '''   This property allows the internal index value of the collection to 
        '''   be referenced through the database layer.
        ''' </summary>
        Property CurrentItemIndex() As Integer

    End Interface

End Namespace
