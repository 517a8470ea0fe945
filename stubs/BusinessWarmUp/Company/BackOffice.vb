' Stand-in for the back-office class of the business assembly Diamond.C0036.Business.Company (the
' larger program's server, not rebuilt here): the print transformation the service warm-up runs.
Imports System.Xml

Public Class BackOffice
    ''' <summary>The versions whose print transformation ran, in order.</summary>
    Public Shared ReadOnly Transformed As New List(Of Integer)

    ''' <summary>Marks the document's root with the version it was transformed for.</summary>
    Public Sub TransformXML(ByVal document As XmlDocument, ByVal versionId As Integer)
        document.DocumentElement.SetAttribute("versionId", versionId.ToString())
        SyncLock Transformed
            Transformed.Add(versionId)
        End SyncLock
    End Sub
End Class
