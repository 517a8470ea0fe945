' Defines the messages for posting agency payments: the request carries a collection of
' AgencyPayQueue records plus a system date, and the response reports a single posting status
' flag. Request and Response place the data classes into message contracts with fixed wrapper
' names. The collection is returned as stored, so it is Nothing until set or deserialized with
' content.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.PostAgencyPayments
    <DataContract()> _
        <KnownType(GetType(AgencyPayQueue))> _
        Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="AccountingAgencyPayQueue")> Private m_AccountingAgencyPayQueue As InsCollection(Of AgencyPayQueue)
        Public Property AccountingAgencyPayQueue() As InsCollection(Of AgencyPayQueue)
            Get
                Return m_AccountingAgencyPayQueue
            End Get
            Set(ByVal value As InsCollection(Of AgencyPayQueue))
                m_AccountingAgencyPayQueue = value
            End Set
        End Property

        ''' <summary>
        ''' The field name differs from the property, but the wire name is SystemDate; a value left
        ''' at the Date default is not emitted and reads back as that default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SystemDate")> Private m_Date As Date
        Public Property SystemDate() As Date
            Get
                Return m_Date
            End Get
            Set(ByVal value As Date)
                m_Date = value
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

        ''' <summary>
        ''' With EmitDefaultValue off, False is not written, so a missing element and an explicit
        ''' False arrive the same way.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PaymentsPostStatus")> Private m_PaymentsPostStatus As Boolean
        Public Property PaymentsPostStatus() As Boolean
            Get
                Return m_PaymentsPostStatus
            End Get
            Set(ByVal value As Boolean)
                m_PaymentsPostStatus = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="PostAgencyPayments.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="PostAgencyPayments.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
