Imports System.Runtime.Serialization

Namespace Objects

    ''' <summary>
    ''' An error log event of the composer, as the DiamondComposerService LoadErrorLog response lists it.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ComposerErrorLog")> _
    Public Class ComposerErrorLog
        Inherits InsObject

    End Class

End Namespace
