Imports System.Runtime.Serialization

Namespace Objects.Accounting

    ''' <summary>
    ''' A suspense account as the AccountingService LoadSuspenseAccounts response lists it.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="SuspenseAccountInfo")> _
    Public Class SuspenseAccountInfo
        Inherits InsObject

    End Class

End Namespace
