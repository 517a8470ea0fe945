Option Strict On
Option Explicit On


Namespace Objects
	Partial Public Class Company

	End Class
End Namespace
