Namespace Objects.Interfaces
	''' <summary>
	''' Interface used to update unit_num amongst components that use a common piece of data thru links.
	''' If an object implements IObjWithContainerUnitNum, or IObjWithObjectCodeUnitNum, or both, 
	''' then other IInsTextPiece objects must be updated in that hierarchy.
	''' </summary>
	Public Interface IObjWithUnitNum
        Inherits IInsObject

        Property UnitNum As IdValue

        ''' <summary>
        ''' Both return member names as plain strings. Renaming the parent property or field breaks
        ''' them without a compile error.
        ''' </summary>
        Function ParentUnitNumPropertyName() As String
        Function ParentUnitNumFieldName() As String
    End Interface
End Namespace
