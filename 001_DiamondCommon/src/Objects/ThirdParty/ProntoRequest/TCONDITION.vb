' Defines the condition ratings, excellent down to dilapidated, that XmlSerializer reads and
' writes by exact lower-case member name within the declared schema namespace.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.ProntoRequest
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum TCONDITION
        
        excellent
        
        good
        
        average
        
        fair
        
        poor
        
        dilapidated
    End Enum
End Namespace
