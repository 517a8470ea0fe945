Namespace Objects.Interfaces
	''' <summary>
	''' Provides the calling object with the ability to compare two objects.
	''' </summary>
	Public Interface IIsEqualTo

		''' <summary>
		''' Compares one object to another of the same type.
		''' 
		'''<list type="bullet">
		'''<item>If the "value" check value of each field of the objects are the same, the objects are considered equal.</item>
		'''<item>If the keys of the objects are both set (non-null) and the keys are different, the objects are considered unequal.</item>
		'''<item>If the keys of either object are not set (null), but the "value" field's are the same, the objects are considered equal.</item>
		'''</list>
		''' </summary>
		''' <param name="o">Object to be compared to.</param>
		''' <returns>
		'''<list type="bullet">
		'''<item>True - This object is equal to the passed-in object.</item>
		'''<item>False - This object is not equal to the passed-in object.</item>
		'''</list>
		''' </returns>
		''' <remarks>
		''' This interface is not intended to completely emulate the ".equals" function. 
		''' The intent was to allow for one object to call a function on another object
		''' to determine if it was equal without having to check every field every time.  
		''' </remarks>
		''' <example>An example of using the function.
		''' <code>
		' If (IAddress objA = objB) = True Then
		'		[...some code...]
		' End If
		''' 
		' Returns - True   
		'''
		''' If ( 	Dim objA As New Common.Policy.Address() With _
		''' 			{ _
		''' 				.ApartmentNumber = "A123" _
		''' 				,.HouseNumber = "4873" _
		''' 				.StreetName = "Washington Ave" _
		''' 			 } (A.PolicyId = B.PolicyId) = False Then 
		'''		[... do something ...]
		''' End If
		''' 
		''' Returns - False
		'''
		''' Dim objA As New Common.Policy.Address() With { _
		'''		.ApartmentNumber = "A123", _
		'''		.HouseNumber = "4873", _
		'''		.StreetName = "Washington Ave" _
		''' } 
		''' 
		''' Dim objB As New Common.Policy.Address() With { _
		'''		.ApartmentNumber = "A321", _
		'''		.HouseNumber = "8374", _
		'''		.StreetName = "Washington Ave." _
		''' }
		'''
		''' If objA.IsEqualTo(objB) =  CType(iisobject = iisobject, IIsEqualTo) = False Then
		''' 	MsgBox "They are different policy addresses."
		''' End If
		'''
		''' </code>
		'''
		''' </example>
		Function IsEqualTo(ByVal o As IIsEqualTo) As Boolean

	End Interface
End Namespace
