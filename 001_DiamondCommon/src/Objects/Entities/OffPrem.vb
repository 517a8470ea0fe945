' Extends Entity with one integer type code for off/prem data, set through the inherited
' SetFieldValue. Its attributes give it XML and SOAP namespaces.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Entities
	''' <summary>
	''' Represents Off/Prem Codes.
	''' </summary>
	<Serializable(), XmlType(Namespace:="http://www.ralrolor.com/common/objects/entities"), XmlRoot(Namespace:="http://www.ralrolor.com/common/objects/entities"), SoapType(Namespace:="http://www.ralrolor.com/common/objects/entities")> _
	<DebuggerStepThrough()> _
	<IdField()> _
	Public Class OffPrem
		Inherits Objects.Entity

		''' <summary>
		''' With EmitDefaultValue:=False, a Type of 0 is left out of data-contract output.
		''' </summary>
		<DataMember(Name:="Type", EmitDefaultValue:=False)> _
		Protected m_Type As Integer

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property Type() As Integer
			Get
				Return Me.m_Type
			End Get
			Set(ByVal Value As Integer)
				' Passes the property name "Type" and True to SetFieldValue, the same pattern as
				' the other Entity subclasses.
				Me.SetFieldValue(Me.m_Type, Value, "Type", True)
			End Set
		End Property

	End Class
End Namespace
