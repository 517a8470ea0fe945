' Defines the messages for reading future cash entries on a policy. RequestData takes the policy
' id and a future-cash number. ResponseData returns a success flag and a list of FutureCash
' records. Request and Response bind these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetFutureCash
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Works with PolicyId to select the entry. A value of 0 is dropped from the message and
        ''' seen as 0 by the service.
        ''' </summary>
        <DataMember(Name:="BillingFutureCashNum", EmitDefaultValue:=False)> Private m_BillingFutureCashNum As Integer
        Public Property BillingFutureCashNum() As Integer
            Get
                Return m_BillingFutureCashNum
            End Get
            Set(ByVal value As Integer)
                m_BillingFutureCashNum = value
            End Set
        End Property
    End Class

    <DataContract(), _
     KnownType(GetType(FutureCash))> _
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
        ''' Although the request names one number, the reply holds a list. It is created with the
        ''' object, filled in place, and sent even when empty.
        ''' </summary>
        <DataMember(Name:="FutureCashes", EmitDefaultValue:=False)> Private m_FutureCashes As New Objects.InsCollection(Of FutureCash)
        Public ReadOnly Property FutureCashes() As Objects.InsCollection(Of FutureCash)
            Get
                Return m_FutureCashes
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetFutureCash.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetFutureCash.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
