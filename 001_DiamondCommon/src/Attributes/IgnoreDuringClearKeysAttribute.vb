' Marker attribute for a class; it carries no data, so only its presence matters.
Namespace Attributes
	<Serializable, AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
	Public Class IgnoreDuringClearKeysAttribute
		Inherits Attribute

		Public Sub New()
			' do nothing
		End Sub
	End Class
End Namespace
