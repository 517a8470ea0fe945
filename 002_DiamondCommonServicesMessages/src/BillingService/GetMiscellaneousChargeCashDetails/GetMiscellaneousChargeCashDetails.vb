' Defines the messages for reading the miscellaneous-charge rows tied to a cash detail.
' RequestData names the policy id and a cash detail number. ResponseData returns a success flag
' and a list of CashMChgDetail records. Request and Response bind these payloads to their wrapper
' names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetMiscellaneousChargeCashDetails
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
        ''' Combined with PolicyId to pick the cash detail. Zero is not written and arrives as 0.
        ''' </summary>
        <DataMember(Name:="CashDetailNum", EmitDefaultValue:=False)> Private m_CashDetailNum As Integer
        Public Property CashDetailNum() As Integer
            Get
                Return m_CashDetailNum
            End Get
            Set(ByVal value As Integer)
                m_CashDetailNum = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Only CashMChgDetail is registered as a known type, matching the element type of the list
    ''' below.
    ''' </summary>
    <DataContract(), _
     KnownType(GetType(CashMChgDetail))> _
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
        ''' The property is named CashDetails but holds CashMChgDetail items. The list is read-only,
        ''' filled in place, and sent even when empty.
        ''' </summary>
        <DataMember(Name:="CashDetails", EmitDefaultValue:=False)> Private m_CashDetails As New Objects.InsCollection(Of CashMChgDetail)
        Public ReadOnly Property CashDetails() As Objects.InsCollection(Of CashMChgDetail)
            Get
                Return m_CashDetails
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetMiscellaneousChargeCashDetails.Request")> _
     Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetMiscellaneousChargeCashDetails.Response")> _
     Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
