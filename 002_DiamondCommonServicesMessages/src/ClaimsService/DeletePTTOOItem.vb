Namespace ClaimsService

Namespace DeletePTTOOItem
    ''' <summary>
    ''' The Delete Payee Transaction Type Out of Office Item Command object
    ''' </summary>
    <Runtime.Serialization.DataContract()>
    <Runtime.Serialization.KnownType(GetType(Common.Objects.Claims.Transaction.TransactionPTTOOLink))>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase


        ''' <summary>
        ''' An id of 0 is not written and arrives as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimPayeePTTOOItemsId", EmitDefaultValue:=False)>
        Private m_ClaimPayeePTTOOItemsId As Integer

        Public Property ClaimPayeePTTOOItemsId() As Integer
            Get
                Return m_ClaimPayeePTTOOItemsId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPayeePTTOOItemsId = value
            End Set
        End Property

        ''' <summary>
        ''' A collection that is Nothing is left out and arrives as Nothing. Unlike
        ''' ReserveAnticipation in CloseClaimantRecord, this getter does not create one, so callers
        ''' must check. An empty collection is still written. Elements are read as
        ''' TransactionPTTOOLink, the type the KnownType on this class registers.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PTTOOLinkItems", EmitDefaultValue:=False)>
        Private m_PTTOOLinkItems As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.TransactionPTTOOLink)

        Public Property PTTOOLinkItems() As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.TransactionPTTOOLink)
            Get
                Return m_PTTOOLinkItems
            End Get
            Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Claims.Transaction.TransactionPTTOOLink))
                m_PTTOOLinkItems = value
            End Set
        End Property

#Region "Fix backward compatibility on null object parsing of JSON serialized data."


        ''' <summary>
        ''' Called during serialization process, prior to property being serialized.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Called during serialization process after property is serialized...and
        ''' removed from JSON message string by MS.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Called during deserialization process after property is deserialized and 
        ''' reinserted into the object instance by MS.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

#End Region

    End Class
    ''' <summary>
    ''' The DeletePTTOOItem response object.
    ''' </summary>
    <Runtime.Serialization.DataContract()>
    <Runtime.Serialization.KnownType(GetType(Common.Objects.Claims.Payee.Payee))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
    End Class
    ''' <summary>
    ''' The request to the claims service for the DeletePTTOOItem message.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="DeletePTTOOItem.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' The result of the DeletePTTOOItem message.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="DeletePTTOOItem.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace

End Namespace
