' Message types for listing all themes of one customer: the request carries only a customer id and
' the response returns a collection of CustomerTheme objects, both wrapped as WCF messages.
Namespace DiamondComposerService.SystemLoadCustomerThemes

    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' A CustomerId of 0 is not written and reads back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="CustomerId")> _
        Private m_CustomerId As Int16


        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                m_CustomerId = value
            End Set
        End Property

        ''' <summary>
        ''' Hooks the serializer calls around writing and after reading this request.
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
        ''' A bare DataMember keeps the defaults: the element is named CustomerThemes, and a Nothing
        ''' collection is written rather than skipped.
        ''' </summary>
        <Runtime.Serialization.DataMember()> _
        Public Property CustomerThemes As Objects.InsCollection(Of Diamond.Common.Composer.Objects.CustomerTheme)

    End Class


    <ServiceModel.MessageContract(WrapperName:="SystemLoadCustomerThemes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadCustomerThemes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
