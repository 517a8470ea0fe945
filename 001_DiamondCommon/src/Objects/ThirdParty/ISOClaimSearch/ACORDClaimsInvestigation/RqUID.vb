' Serves as the request identifier element. It adds nothing to the local [String] class, so it
' carries text plus an optional id attribute, and its root attribute lets it be serialized on its
' own.
Namespace Objects.ThirdParty.ISOClaimSearch.ACORDClaimsInvestigation
	<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
	 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=False)> _
	Public Class RqUID
		Inherits [String]

	End Class
End Namespace
