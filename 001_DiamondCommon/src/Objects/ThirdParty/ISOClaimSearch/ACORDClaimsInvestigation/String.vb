' Models a text element with an optional id attribute. XmlText puts Value directly into the
' element content, so Value ABC with id x1 serializes as an element whose id attribute is x1 and
' whose text is ABC.
Namespace Objects.ThirdParty.ISOClaimSearch.ACORDClaimsInvestigation
	''' <summary>
	''' XmlInclude lets a StringCd instance stand wherever [String] is declared, and the serializer
	''' marks such an instance with an xsi:type attribute.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(StringCd)), _
	 System.Xml.Serialization.XmlRootAttribute("TransactionRequestDt", [Namespace]:="", IsNullable:=False)> _
	Public Class [String]

		''' <summary>
		''' Inside this class the unbracketed String is the built-in type, so id and Value are plain
		''' strings.
		''' </summary>
		Private idField As String

		Private valueField As String

		<System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")> _
		Public Property id() As String
			Get
				Return Me.idField
			End Get
			Set(value As String)
				Me.idField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlTextAttribute()> _
		Public Property Value() As String
			Get
				Return Me.valueField
			End Get
			Set(value As String)
				Me.valueField = value
			End Set
		End Property
	End Class
End Namespace
