Option Strict On
Option Explicit On


Namespace Objects
	Partial Public Class ESignTransmission
	End Class
End Namespace
