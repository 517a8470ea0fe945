' Lists four format kinds in an enum that IncludeInSchema false keeps out of any XML schema
' exported for these types. FormatCurrencyAmt is 0, so a value left at its default selects it.
Option Strict On
Option Explicit On

Namespace Objects.ThirdParty.ISOClaimSearch.ACORDClaimsInvestigation
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(IncludeInSchema:=false)>  _
    Public Enum ItemChoiceType
        
        '''<remarks/>
        FormatCurrencyAmt
        
        '''<remarks/>
        FormatInteger
        
        '''<remarks/>
        FormatModFactor
        
        '''<remarks/>
        FormatPct
    End Enum
End Namespace
