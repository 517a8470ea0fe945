Namespace Objects.Interfaces
	''' <summary>
	'''   This interface will implement common properties for table based classes
	'''   This is to allow properties to be defined once and can be accessed easier
	'''   indicates the fields the objects data came from
	'''   does not extend IInsObject because the inheriting class could implement
	'''   many of these methods on behalf of this classes fields, a good example is
	'''   Versioning fields where an object has several instances, it is very possible
	'''   that the common fields in the table will only be on one instance of the object
	'''   and IInsObject would not work because of the use of shared method access
	'''   it just does not work for all situations, so I implemented it as such
	''' </summary>
	Public Interface IInsTableObject
		''' <summary>
		''' These dates are nullable, so Nothing marks a value that was never set, distinct from
		''' Date.MinValue. This interface does not inherit IInsObject, so implementing it brings in
		''' none of those members.
		''' </summary>
		Property AddedDate() As Date?
		Property PCAddedDate() As Date?
		Property LastModifiedDate() As Date?
	End Interface
End Namespace
