' Message types for loading one customer theme: the request carries a customer id and a theme id,
' and the response returns a single CustomerTheme. Request and Response wrap these payloads as WCF
' messages under fixed wrapper names.
Namespace DiamondComposerService.SystemLoadCustomerTheme
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both ids are omitted from the message when 0, and read back as 0 when absent.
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
        ''' The serializer invokes these three hooks before writing, after writing and after reading
        ''' this object, passing the StreamingContext of that operation.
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
        ''' Placed on an auto-property, so the serializer goes through the property rather than a
        ''' named private field; a Nothing theme is left out of the message.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="CustomerTheme")> _
        Public Property CustomerTheme As Composer.Objects.CustomerTheme

    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadCustomerTheme.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="SystemLoadCustomerTheme.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
