Namespace Objects
	
End Namespace
