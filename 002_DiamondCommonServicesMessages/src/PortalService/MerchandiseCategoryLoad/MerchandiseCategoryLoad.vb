' Defines the portal message pair for loading merchandise categories. The request adds an optional
' company id, image size and featured-only switch to the shared load request, and the response
' lists Category items.
Imports System.Drawing
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Portal.Merchandise

Namespace PortalService.MerchandiseCategoryLoad

    <DataContract()> _
    Public Class RequestData
        Inherits LoadRequestDataBase
        Public Sub New()
            MyBase.New()
        End Sub

        <DataMember(EmitDefaultValue:=False)> _
        Public Property CompanyId As Integer?

        ''' <summary>
        ''' Size is a structure, so wrapping it in Nullable lets Nothing mean no size requested and
        ''' keeps it off the wire.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property ImageSize As System.Drawing.Size?

        ''' <summary>
        ''' Nullable gives three states: Nothing is omitted, while both True and False are sent,
        ''' since False is not the default of Boolean?.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property OnlyFeatured As Boolean?

    End Class

    <DataContract()> _
    <KnownType(GetType(Category))> _
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of Category)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="MerchandiseCategoryLoad.Request")> _
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="MerchandiseCategoryLoad.Response")> _
    Public Class Response
        Inherits LoadResponseBase(Of Category, ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
