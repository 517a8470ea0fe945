' Defines the seven construction quality grades, each of which XmlSerializer writes as its
' slash-separated attribute string.
Namespace Objects.ThirdParty.ProntoRequest

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://evs.e2value.com/evs/xml/1_0/pronto_bpr/schema")>  _
    Public Enum tCONSTRUCTIONQUALITY

        ''' <summary>
        ''' Members are in alphabetical order, not rank order: aboveaverageupgraded is 0,
        ''' averagestandard 1, basiceconomic 2 and modestfair 4, so comparing integer values does
        ''' not rank quality.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("above average / upgraded")>  _
        aboveaverageupgraded

        <System.Xml.Serialization.XmlEnumAttribute("average / standard")>  _
        averagestandard

        <System.Xml.Serialization.XmlEnumAttribute("basic / economic")>  _
        basiceconomic

        <System.Xml.Serialization.XmlEnumAttribute("expensive / custom")>  _
        expensivecustom

        <System.Xml.Serialization.XmlEnumAttribute("modest / fair")>  _
        modestfair

        <System.Xml.Serialization.XmlEnumAttribute("opulent / museum quality")>  _
        opulentmuseumquality

        <System.Xml.Serialization.XmlEnumAttribute("very expensive / luxury")>  _
        veryexpensiveluxury
    End Enum

End Namespace
