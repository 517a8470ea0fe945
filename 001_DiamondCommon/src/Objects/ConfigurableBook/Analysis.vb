Imports System.Runtime.Serialization

Namespace Objects.ConfigurableBook

    ''' <summary>
    ''' A saved rating analysis, as the ConfigurableBookService Load/Save/DeleteAnalysis messages carry it.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="Analysis")> _
    Public Class Analysis
        Inherits InsObject

    End Class

End Namespace
