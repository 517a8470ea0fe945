' Message types for loading the theme tags of a customer theme: the request carries a customer id
' and a theme id, and the response returns a collection of ThemeTag objects. Request and Response
' wrap the payloads as WCF messages under fixed wrapper names.
Imports Diamond.Common.Objects.Web.Theme

Namespace DiamondComposerService.SystemLoadCustomerThemeTags
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' As in the other requests, a value of 0 is not written for either id.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="CustomerId")> _
        Private m_CustomerId As Int16

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ThemeId")> _
        Private m_ThemeId As Int32

        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property ThemeId() As Integer
            Get
                Return m_ThemeId
            End Get
            Set(value As Integer)
                m_ThemeId = value
            End Set
        End Property

        ''' <summary>
        ''' Serialization hooks called before writing, after writing and after reading this request.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class


    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With no arguments, the element takes the property name and EmitDefaultValue keeps its
        ''' default of True, so a Nothing collection is still written as a nil element instead of
        ''' being omitted.
        ''' </summary>
        <Runtime.Serialization.DataMember()> _
        Public Property CustomerThemeTags As Objects.InsCollection(Of Objects.Web.Theme.ThemeTag)

    End Class


    <ServiceModel.MessageContract(WrapperName:="SystemLoadCustomerThemeTags.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadCustomerThemeTags.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
