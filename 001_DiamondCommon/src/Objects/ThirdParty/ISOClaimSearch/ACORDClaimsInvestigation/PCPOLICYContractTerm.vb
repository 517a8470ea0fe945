' Extends DURATION with an id attribute of schema type ID, so a contract term element can be named
' and referred to from elsewhere in the document; every span element comes unchanged from
' DURATION.
Namespace Objects.ThirdParty.ISOClaimSearch.ACORDClaimsInvestigation
	<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
	Public Class PCPOLICYContractTerm
		Inherits DURATION

		Private idField As String

		<System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")> _
		Public Property id() As String
			Get
				Return Me.idField
			End Get
			Set(value As String)
				Me.idField = value
			End Set
		End Property
	End Class
End Namespace
