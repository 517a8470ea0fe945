' Client proxy for the supplies contract, which sends GetSuppliesItemList through the inherited
' Execute pipeline, plus a subclass that adds nothing. Execute asks GetBusinessObject for a new
' channel or in-process instance on each call, then invokes the method whose name it was given.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.SuppliesService

Namespace Global.Diamond.Common.Services.Proxies.SuppliesServices
    Public Class SuppliesServiceProxy
        Inherits ProxyBase
        Implements ISuppliesService

#Region " Constructors "

#End Region

#Region " Business Object "

        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' The first argument names the WCF endpoint configuration and keys the shared factory
            ' cache. The other two are used only when WCF is off, to load Diamond.Services and
            ' create Diamond.Services.SuppliesService in process.
            Return MyBase.GetBusinessObjectInternal(Of ISuppliesService)("SuppliesService", "Diamond.Services", "Diamond.Services.SuppliesService", methodName)
        End Function
#End Region

#Region "  GetSuppliesItemList "

        Public Function GetSuppliesItemList(ByVal request As GetSuppliesItemList.Request) As GetSuppliesItemList.Response Implements ISuppliesService.GetSuppliesItemList
            Return Me.Execute(Of GetSuppliesItemList.Request, GetSuppliesItemList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetSuppliesItemList(ByVal request As GetSuppliesItemList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements ISuppliesService.BeginGetSuppliesItemList
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetSuppliesItemList(ByVal e As System.IAsyncResult) As GetSuppliesItemList.Response Implements ISuppliesService.EndGetSuppliesItemList
            Throw New NotImplementedException()
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Adds no members, so it behaves like SuppliesServiceProxy and reaches the same
    ''' SuppliesService endpoint.
    ''' </summary>
    Public Class ContactServices
        Inherits SuppliesServiceProxy
    End Class

End Namespace
