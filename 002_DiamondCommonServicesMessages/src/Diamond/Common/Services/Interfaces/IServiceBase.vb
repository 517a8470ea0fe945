Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' Base of every service contract. It declares no operation of its own, so each contract's
    ''' operations are only the ones it names.
    ''' </summary>
    Public Interface IServiceBase
    End Interface

    ''' <summary>
    ''' A service contract whose channel or in-process service is released with Dispose.
    ''' </summary>
    Public Interface IServiceBaseWithIDisposable
        Inherits IServiceBase, IDisposable
    End Interface
End Namespace
