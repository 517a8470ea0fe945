' Defines the portal message pair for loading merchandise products in one category, with an
' optional image size. The response lists Product items through the shared load base and adds a
' separate category image as raw bytes.
Imports System.Drawing
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Portal.Merchandise

Namespace PortalService.MerchandiseProductLoad

    <DataContract()> _
    Public Class RequestData
        Inherits LoadRequestDataBase
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A plain Integer, so a category id of 0 is left out of the message and read back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property CategoryId As Integer

        <DataMember(EmitDefaultValue:=False)> _
        Public Property ImageSize As System.Drawing.Size?

    End Class

    <DataContract()> _
    <KnownType(GetType(Category))> _
    Public Class ResponseData
        Inherits LoadResponseDataBase(Of Product)

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Nothing is omitted and arrives as Nothing; the image travels alongside the item list,
        ''' not inside it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> _
        Public Property CategoryImage As Byte()

    End Class

    <MessageContract(WrapperName:="MerchandiseProductLoad.Request")> _
    Public Class Request
        Inherits LoadRequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="MerchandiseProductLoad.Response")> _
    Public Class Response
        Inherits LoadResponseBase(Of Product, ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
