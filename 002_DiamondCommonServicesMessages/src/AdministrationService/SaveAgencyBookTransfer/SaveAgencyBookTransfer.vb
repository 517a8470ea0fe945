' Defines the messages for saving an agency book transfer: the request carries the transfer and a
' collection of selected producers, and the response reports success. AgencyProducer is registered
' as a known type on the request to match the element type of SelectedProducers.
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace AdministrationService.SaveAgencyBookTransfer
    <DataContract(), KnownType(GetType(AgencyProducer))> _
       Public Class RequestData : Inherits RequestDataBase
        <DataMember(Name:="AgencyBookTransfer", EmitDefaultValue:=False)> _
            Private m_AgencyBookTransfer As AgencyBookTransfer
        Public Property AgencyBookTransfer() As AgencyBookTransfer
            Get
                Return m_AgencyBookTransfer
            End Get
            Set(ByVal value As AgencyBookTransfer)
                m_AgencyBookTransfer = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing collection is omitted and an empty one is written as an empty element, so the
        ''' receiver sees exactly which of the two the sender had. The property does not create a
        ''' collection on demand.
        ''' </summary>
        <DataMember(Name:="SelectedProducers", EmitDefaultValue:=False)> _
            Private m_SelectedProducers As InsCollection(Of AgencyProducer)
        Public Property SelectedProducers() As InsCollection(Of AgencyProducer)
            Get
                Return m_SelectedProducers
            End Get
            Set(ByVal value As InsCollection(Of AgencyProducer))
                m_SelectedProducers = value
            End Set
        End Property

        ''' <summary>
        ''' These serializer hooks have empty bodies, so they leave the request data unchanged
        ''' before writing, after writing and after reading.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
    <DataContract(), KnownType(GetType(AgencyBookTransfer))> _
          Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' A False value is omitted and read back as False, the same result as a response that
        ''' never set it.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
                    Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyBookTransfer.Request")> _
     Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyBookTransfer.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
