''' <summary>
''' Holds one module-level constant that gives the namespace URI for serialization names.
''' </summary>
Module _Shared
  Public Const SerializationNameSpace As String = "http://www.ralrolor.com/common/objects/1.0"

End Module
