' Defines the messages for posting agency receipts: the request carries a collection of
' AgencyReceipt objects, and the response adds no members beyond what ResponseDataBase provides.
' Request and Response wrap them in message contracts with fixed wrapper names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.PostAgencyReceipts
    ''' <summary>
    ''' KnownType registers AgencyReceipt with the serializer for this contract so collection items
    ''' of that type can be read and written.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(AgencyReceipt))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Returned as stored: it is Nothing until assigned, and a Nothing collection is left off
        ''' the wire.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AccountingAgencyReceipts")> Private m_AccountingAgencyReceipts As InsCollection(Of AgencyReceipt)
        Public Property AccountingAgencyReceipts() As InsCollection(Of AgencyReceipt)
            Get
                Return m_AccountingAgencyReceipts
            End Get
            Set(ByVal value As InsCollection(Of AgencyReceipt))
                m_AccountingAgencyReceipts = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class

    <MessageContract(WrapperName:="PostAgencyReceipts.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="PostAgencyReceipts.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
