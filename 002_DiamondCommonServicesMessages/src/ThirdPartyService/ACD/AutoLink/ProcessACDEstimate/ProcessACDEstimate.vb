Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ACD.AutoLink.ProcessACDEstimate

    ''' <summary>
    ''' An estimate that the auto-claims vendor sends back for an assignment.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    ''' <summary>
    ''' Empty subtype: the estimate reply holds only the members of ResponseDataBase.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class

    ''' <summary>
    ''' The wrapper element name comes from this string rather than the class name, so several
    ''' Request classes can coexist under different namespaces.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessACDEstimate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Reply wrapper carrying the ResponseData declared above.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessACDEstimate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
