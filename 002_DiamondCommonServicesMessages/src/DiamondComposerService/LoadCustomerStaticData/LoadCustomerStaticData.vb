' Message types for loading a customer's static data: the request carries a customer id and the
' response carries one CustomerStaticData object. RequestData and ResponseData are the payloads,
' and Request and Response wrap them as WCF messages under fixed wrapper names.
Namespace DiamondComposerService.LoadCustomerStaticData
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The serializer reads and writes this private field directly, not the property; with
        ''' emitDefaultValue off, a CustomerId of 0 is left out of the message and the receiver
        ''' still reads 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(emitDefaultValue:=False, name:="CustomerId")> _
        Private m_CustomerId As Short


        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                m_CustomerId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing value is not written, so a response without data deserializes with this field
        ''' still Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(emitDefaultValue:=False, name:="CustomerStaticData")> _
        Private m_CustomerStaticData As Composer.Objects.CustomerStaticData

        Public Property CustomerStaticData() As Composer.Objects.CustomerStaticData
            Get
                Return m_CustomerStaticData
            End Get
            Set(value As Composer.Objects.CustomerStaticData)
                m_CustomerStaticData = value
            End Set
        End Property
    End Class


    <ServiceModel.MessageContract(WrapperName:="LoadCustomerStaticData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadCustomerStaticData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
