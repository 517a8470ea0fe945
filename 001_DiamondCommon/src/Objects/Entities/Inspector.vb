' Declares an Entity subclass for inspector data that adds no members of its own. Its constructor
' only calls the base constructor, and its attributes give it XML and SOAP namespaces.
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Entities
	''' <summary>
	''' Represents data for an Inspector.
	''' </summary>
	<Serializable(), XmlType(Namespace:="http://www.ralrolor.com/common/objects/entities"), XmlRoot(Namespace:="http://www.ralrolor.com/common/objects/entities"), SoapType(Namespace:="http://www.ralrolor.com/common/objects/entities")> _
	<IdField()> _
	<DebuggerStepThrough()> _
	Public Class Inspector
		Inherits Objects.Entity

		Public Sub New()
			MyBase.New()
		End Sub

	End Class
End Namespace
