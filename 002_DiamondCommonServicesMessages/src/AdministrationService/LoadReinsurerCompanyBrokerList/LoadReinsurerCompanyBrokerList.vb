' Defines the messages for loading the list of reinsurer company brokers. The request declares no
' fields of its own, and the response returns a collection of ReinsuranceCompanyBroker objects
' with a success flag. Each data class is the type argument of the generic request or response
' base, under the LoadReinsurerCompanyBrokerList wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadReinsurerCompanyBrokerList
    ''' <summary>
    ''' Declares no members, so the call takes nothing beyond what RequestDataBase provides.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract(), KnownType(GetType(ReinsurerCompanyBrokerListData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is omitted and reads back as Nothing; an empty collection is still
        ''' written as an empty element.
        ''' </summary>
        <DataMember(Name:="ReinsurerCompanyBrokers", EmitDefaultValue:=False)> Private m_ReinsurerCompanyBrokers As InsCollection(Of ReinsuranceCompanyBroker)
        ''' <summary>
        ''' False is omitted from the message and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property ReinsurerCompanyBrokers() As InsCollection(Of ReinsuranceCompanyBroker)
            Get
                Return Me.m_ReinsurerCompanyBrokers
            End Get
            Set(value As InsCollection(Of ReinsuranceCompanyBroker))
                Me.m_ReinsurerCompanyBrokers = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="LoadReinsurerCompanyBrokerList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadReinsurerCompanyBrokerList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
