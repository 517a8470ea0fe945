Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Interfaces
	''' <summary>
	''' Declares common properties and methods to be shared among the insurance related objects,
	''' namely the policy system objects and the Business entity objects.
	''' </summary>
    Public Interface IInsObject
        '''<summary>
        '''  Holds extended Properties of objects that allows data to be held in the database
        '''</summary>
        ReadOnly Property ExtendedProperties() As ExtendedProperties

        '''<summary>
        '''  Returns true if the keys to this object have not been assigned,
        '''</summary>
        ReadOnly Property IsNew() As Boolean

        '''<summary>
        '''  Returns a copy of this object without the keys
        '''</summary>
        '''<remarks>
        '''   This function calls
        '''   <c>IInsObject MakeCopy(bool clearKeys)</c>
        '''</remarks>
        Overloads Function MakeCopy() As Object

        '''<summary>
        '''   Returns a copy of this object. This uses the Fill() statement to copy
        '''   all of the properties from the original to the new item.  This should work 99.9% of
        '''   the time, if it does not, then override this function.
        '''</summary>
        '''<param name="clearKeys">If this is true all of the keys will be cleared from the copied object</param>
        '''<returns>Object copy of this object</returns>
        Overloads Function MakeCopy(ByVal clearKeys As Boolean) As IInsObject

        Overloads Function MakeCopy(ByVal returnType As Type) As Object

        ReadOnly Property TransactionManager As IInsTransactionManager(Of IInsObject)

        Property SupportTransaction As Boolean

        '''<summary>
        '''  Populates the calling objects properties with corresponding values from the Source object
        '''</summary>
        '''<remarks>
        '''   This is a base function, but could be extended in the class that implements this interface
        '''</remarks>
        '''<param name="sourceObject">Object to copy values from.</param>
        '''<param name="replaceKeys">Web Daisy Specific. Included to wrap Security Layer method so keys can be replaced on the UI copy instead of losing persistence over the web.</param>
        Sub Fill(ByVal sourceObject As Object, Optional ByVal replaceKeys As Boolean = False)

        '''<summary>
        '''  Populates the calling objects properties with corresponding values from the Source object
        '''  Use this method if code directly modifies the UI object for web to avoid UI property clearing.
        '''</summary>
        '''<remarks>
        '''   This is a base function, but could be extended in the class that implements this interface
        '''</remarks>
        '''<param name="sourceObject">Object to copy values from.</param>
        '''<param name="replaceKeys">Web Daisy Specific. Included to wrap Security Layer method so keys can be replaced on the UI copy instead of losing persistence over the web.</param>
        Sub FillKeepDeepMemoryLocation(ByVal sourceObject As Object, Optional ByVal replaceKeys As Boolean = False)

        '''<summary>
        ''' Returns the Value passed in, parsed as the type that corresponds to the specific property.
        '''</summary>
        '''<remarks>
        ''' This would be used to return a value that can be assigned to a property of an insurance object.
        '''</remarks>
        '''<example>
        '''  <code>
        '''  [...some code...]
        '''  QuoteCustomer(idxAttr).Gender = AttributeSearchItem.ParseToValue("gender", AttributeSearchItem.Gender)
        '''  [...some code...]
        '''  </code>
        '''  Returns the Value passed in, parsed as the type that corresponds to the specific property.
        '''  Used to return a value that can be assigned to a property of an insurance object.
        '''</example>
        ''' <param name='value'>String representation of the value.</param>
        ''' <param name='defaultValue'>Default value if there is a parse error.</param>
        Function ParseToValue(ByVal value As String, Optional ByVal defaultValue As Object = Nothing, Optional ByVal niceAutoInc As Boolean = True) As Object

        ''' <summary>
        '''    Sets the value of the property named valueStr to newValue.</summary>
        ''' <remarks>
        '''   This is HEAVY REFLECTION code, thus it is S-Ooooooooooo slow,
        '''   so only use when you absolutely have to (when run time is not important).
        '''   If you know the property type try GetProperty(propName, defaultValue)
        ''' </remarks>
        ''' <returns>True if the property was found and set</returns>
        Function SetValue(ByVal valueStr As String, ByVal newValue As Object) As Boolean

        '''<summary>
        '''   This should be called by the DB layer when saving the object is done.
        '''   Before Calling each other method invoked in the DB save() method,
        '''   there is a check (object.isnew)to see if that obj should be updated/insert.
        '''   This method should clear all key values and set isNew true
        '''</summary>
        Sub ClearKeysAndSetIsNew()

        ''' <summary>
        ''' Convenience function to compare if two insurance objects are equal; will deeply compare each nested object
        ''' </summary>
        Function IsEqualTo(ByVal o As IInsObject) As Boolean

        ''' <summary>
        ''' Serialized object to a JSON string in memory
        ''' </summary>
        Function ToJSON() As String

        ''' <summary>
        ''' DeSerializes a JSON string and hydrates this object
        ''' </summary>
        Sub FillFromJSON(ByVal json As String)

        ''' <summary>
        ''' Should set the isChanged flag to false.  This generally should mean that it was just saved.
        ''' </summary>
        Sub ClearIsChangedValue()


        ''' <summary>
        ''' This is a recursive method which will run through every inner object and collection to set isChanged to false
        ''' </summary>
        Sub ResetIsChangedAfterLoadRecursive()


        ''' <summary>
        ''' IInsCollection inherits IInsObject, so every insurance collection must implement this
        ''' member as well as the single objects. ICoreSearch, IBlackoutLocation, IObjWithUnitNum
        ''' and the other interfaces that inherit IInsObject pick it up too. Adding, removing or
        ''' changing the signature of any member in this interface therefore forces changes in all
        ''' of those implementers.
        ''' </summary>
        Function ShouldSaveRecursive() As Boolean

    End Interface


End Namespace
