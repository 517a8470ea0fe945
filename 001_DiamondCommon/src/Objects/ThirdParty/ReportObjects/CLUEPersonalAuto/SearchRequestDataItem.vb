' Holds one raw line of CLUE personal auto search-request data as a DataItem, built empty or from
' a text buffer.
#Region " Imports "

Imports System
Imports System.Runtime.Serialization
#End Region

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class SearchRequestDataItem
        Inherits DataItem

        Public Sub New()

            MyBase.New()

        End Sub

        Public Sub New(ByVal buffer As String)

            MyBase.New()
            ' Set once base construction completes.
            DataLine = buffer

        End Sub

    End Class

End Namespace
