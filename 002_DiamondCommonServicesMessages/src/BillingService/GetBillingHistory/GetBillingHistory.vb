' Defines the messages for fetching billing history by policy. RequestData holds only a policy id.
' ResponseData returns a success flag and a list of History records. Request and Response bind
' these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetBillingHistory
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A policy id of 0 is not written to the message, so the service receives 0 whether or not
        ''' it was set.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

    End Class

    <DataContract(), _
     KnownType(GetType(Objects.Billing.History))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only and created with the object, so the service appends History items to this
        ''' list. An empty list is still sent because it is not Nothing.
        ''' </summary>
        <DataMember(Name:="Histories", EmitDefaultValue:=False)> Private m_Histories As New Objects.InsCollection(Of Objects.Billing.History)
        Public ReadOnly Property Histories() As Objects.InsCollection(Of Objects.Billing.History)
            Get
                Return m_Histories
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetBillingHistory.Request")> _
     Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetBillingHistory.Response")> _
     Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
