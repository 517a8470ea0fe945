' Defines the GetBillingAccountRebalanceInfo exchange. Its request carries no fields of its own,
' and its response returns a success flag with a list of billing accounts. The Request and
' Response wrappers bind these classes to the shared generic bases under fixed wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetBillingAccountRebalanceInfo
    ''' <summary>
    ''' Declares no members, so the request sends only what RequestDataBase contributes.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

#End Region

#Region "Construction Logic"
#End Region

#Region "Properties"
#End Region

#Region "Methods"
#End Region

    End Class

    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Billing.BillingAccount))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        ''' <summary>
        ''' The list is created with the instance and exposed read-only, so senders add accounts to
        ''' it rather than assign a new list. An empty list is still serialized, since it is not
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="BillingAccounts", EmitDefaultValue:=False)> _
        Private m_BillingAccounts As New InsCollection(Of Diamond.Common.Objects.Billing.BillingAccount)

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
        Public ReadOnly Property BillingAccounts() As InsCollection(Of Diamond.Common.Objects.Billing.BillingAccount)
            Get
                Return m_BillingAccounts
            End Get
        End Property

#End Region

#Region "Methods"

#End Region

    End Class

    <MessageContract(WrapperName:="GetBillingAccountRebalanceInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetBillingAccountRebalanceInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
