' Defines the portal message pair for loading supply items, using the shared load bases with
' SupplyItem as the item type and adding an optional company id to the request.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Portal

Namespace PortalService.SupplyLoad

    <DataContract()> _
    Public Class RequestData
        Inherits LoadRequestDataBase
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Nullable, so only Nothing is omitted; a company id of 0 is still sent as a value.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property CompanyId As Integer?

    End Class

    <DataContract()> _
    <KnownType(GetType(SupplyItem))> _
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of SupplyItem)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SupplyLoad.Request")> _
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SupplyLoad.Response")> _
    Public Class Response
        Inherits LoadResponseBase(Of SupplyItem, ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
