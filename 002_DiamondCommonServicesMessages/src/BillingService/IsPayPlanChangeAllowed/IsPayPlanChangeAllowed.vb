' Defines the payloads for asking whether a pay plan change is allowed. RequestData carries a
' TransactionData object that callers can fill without creating it. ResponseData answers with one
' Boolean.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing
Namespace BillingService.IsPayPlanChangeAllowed
    <DataContract(), _
     KnownType(GetType(TransactionData))> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="TransactionData", EmitDefaultValue:=False)> Private m_TransactionData As Objects.Billing.TransactionData
        Public Property TransactionData() As Objects.Billing.TransactionData
            Get
                ' Lazy creation means the getter never returns Nothing, even after Nothing was
                ' assigned or the member was absent from a received message.
                If (m_TransactionData Is Nothing) Then
                    m_TransactionData = New Objects.Billing.TransactionData
                End If
                Return m_TransactionData
            End Get
            Set(ByVal value As Objects.Billing.TransactionData)
                m_TransactionData = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only True is written. The receiver reads False whether the answer was False or the
        ''' member was not sent.
        ''' </summary>
        <DataMember(Name:="IsAllowed", EmitDefaultValue:=False)> Private m_IsAllowed As Boolean
        Public Property IsAllowed() As Boolean
            Get
                Return m_IsAllowed
            End Get
            Set(ByVal value As Boolean)
                m_IsAllowed = value
            End Set
        End Property
    End Class
End Namespace
