' Defines the messages for waiving batch records. RequestData sends a collection of BatchWaive
' items plus a BatchWaiveType, and ResponseData returns a success flag. Request and Response bind
' these payloads to the generic message bases under the WaiveBatchRecords wrapper names. Members
' are serialized from their private fields with EmitDefaultValue off.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AccountingService.WaiveBatchRecords

    <DataContract()> _
    <KnownType(GetType(Objects.Accounting.BatchWaive))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Unlike the lazy getters in other messages, BatchWaives is returned as stored. It is
        ''' Nothing until assigned or when the element is absent, and a Nothing collection is not
        ''' written at all.
        ''' </summary>
        <DataMember(Name:="BatchWaives", EmitDefaultValue:=False)>
        Private m_BatchWaives As InsCollection(Of Objects.Accounting.BatchWaive)
        Public Property BatchWaives As InsCollection(Of Objects.Accounting.BatchWaive)
            Get
                Return Me.m_BatchWaives
            End Get
            Set(value As InsCollection(Of Objects.Accounting.BatchWaive))
                Me.m_BatchWaives = value
            End Set
        End Property

        <DataMember(Name:="BatchWaiveType", EmitDefaultValue:=False)>
        Private m_BatchWaiveType As Objects.Billing.BatchWaiveType
        Public Property BatchWaiveType As Objects.Billing.BatchWaiveType
            Get
                Return Me.m_BatchWaiveType
            End Get
            Set(value As Objects.Billing.BatchWaiveType)
                Me.m_BatchWaiveType = value
            End Set
        End Property

        ''' <summary>
        ''' These three callbacks run at the named points of each serialize or deserialize pass but
        ''' change no state. The payload therefore goes out and comes back exactly as its fields
        ''' hold it.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted by EmitDefaultValue and reads back as False on the receiving
        ''' side.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="WaiveBatchRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="WaiveBatchRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
