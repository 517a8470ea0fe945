' Extends the local [String] text element with a codelistref attribute of schema type IDREF. Its
' value is meant to match an id attribute carried by some other element in the same document.
Namespace Objects.ThirdParty.ISOClaimSearch.ACORDClaimsInvestigation
	<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlRootAttribute("SearchBasisCd", [Namespace]:="", IsNullable:=False)> _
	Public Class StringCd
		Inherits [String]

		Private codelistrefField As String

		<System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
		Public Property codelistref() As String
			Get
				Return Me.codelistrefField
			End Get
			Set(value As String)
				Me.codelistrefField = value
			End Set
		End Property
	End Class
End Namespace
