' Carries a batch of coverage plan detail records to delete and returns whether the operation
' succeeded. The request payload serializes one collection field and the response one Boolean.
' Both message classes bind these payloads into the generic request and response bases under fixed
' wrapper names. The three callback methods on the request have empty bodies, so serialization
' passes the collection through unchanged.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.DeleteCoveragePlanDetails
    ''' <summary>
    ''' KnownType registers CoveragePlanDetail with the data contract serializer, so items of that
    ''' type inside the collection can be written and read.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(CoveragePlanDetail))>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing collection is left out of the message and arrives as Nothing. The serializer
        ''' creates the object without running constructors or field initializers, so Nothing is
        ''' what the receiver gets, not an empty collection.
        ''' </summary>
        <DataMember(Name:="CoveragePlanDetails", EmitDefaultValue:=False)>
        Private m_CoveragePlanDetails As InsCollection(Of CoveragePlanDetail)

        Public Property CoveragePlanDetails() As InsCollection(Of CoveragePlanDetail)
            Get
                Return m_CoveragePlanDetails
            End Get
            Set(ByVal value As InsCollection(Of CoveragePlanDetail))
                m_CoveragePlanDetails = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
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

    ''' <summary>
    ''' The wrapper names follow the pattern of operation name plus .Request or .Response, matching
    ''' the namespace.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteCoveragePlanDetails.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteCoveragePlanDetails.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
