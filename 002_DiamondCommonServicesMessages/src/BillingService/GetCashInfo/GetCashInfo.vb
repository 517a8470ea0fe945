' Defines the messages for reading one cash entry on a policy. RequestData names the policy id and
' a cash number. ResponseData returns a success flag, a BillTo enum, one Cash object, and a list
' of its CashDetail rows. Request and Response bind these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetCashInfo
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
        ''' Together with PolicyId this selects the cash entry. A value of 0 is not sent and arrives
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="CashNum", EmitDefaultValue:=False)> Private m_CashNum As Integer
        Public Property CashNum() As Integer
            Get
                Return m_CashNum
            End Get
            Set(ByVal value As Integer)
                m_CashNum = value
            End Set
        End Property
    End Class

    <DataContract(), _
     KnownType(GetType(Cash)), _
     KnownType(GetType(CashDetail))> _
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
        ''' When the BillTo value equals 0, it is omitted from the message and read back as that
        ''' same member.
        ''' </summary>
        <DataMember(Name:="BillToId", EmitDefaultValue:=False)> Private m_BillToId As Enums.Billing.BillTo
        Public Property BillToId() As Enums.Billing.BillTo
            Get
                Return m_BillToId
            End Get
            Set(ByVal value As Enums.Billing.BillTo)
                m_BillToId = value
            End Set
        End Property

        ''' <summary>
        ''' The single Cash object travels under the element name Cashes, not Cash. Both ends must
        ''' keep that name for the member to be matched.
        ''' </summary>
        <DataMember(Name:="Cashes", EmitDefaultValue:=False)> Private m_Cash As New Cash
        Public ReadOnly Property Cash() As Cash
            Get
                Return m_Cash
            End Get
        End Property

        ''' <summary>
        ''' A read-only list created with the object. Callers add CashDetail rows to it, and it is
        ''' sent even when empty.
        ''' </summary>
        <DataMember(Name:="CashDetails", EmitDefaultValue:=False)> Private m_CashDetails As New Objects.InsCollection(Of CashDetail)
        Public ReadOnly Property CashDetails() As Objects.InsCollection(Of CashDetail)
            Get
                Return m_CashDetails
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetCashInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetCashInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
