Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.Transaction
    ''' <summary>
    ''' Lookup keys for a stop payment: its id, plus the claim control id, claimant, feature and
    ''' transaction numbers and the transaction status. It declares DataField columns but, unlike
    ''' StopPayment, no DataTable.
    ''' </summary>
    <DataContract(Name:="ClaimTransactionStopPaymentKey", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class StopPaymentKeys
        Inherits InsObject

        ''' <summary>
        ''' The member name ClaimStopPaymentId matches StopPayment's, so both objects carry the id
        ''' under the same element name.
        ''' </summary>
        <DataField("claimstoppmt_id")>
        <DataMember(Name:="ClaimStopPaymentId", EmitDefaultValue:=False)>
        Protected m_ClaimStopPaymentId As Integer
        ''' <summary>
        ''' This class has no serialization callbacks, so every member is written and read exactly
        ''' as held. An id of 0 is omitted on write and reads back as 0.
        ''' </summary>
        Public Property ClaimStopPaymentId() As Integer
            Get
                Return m_ClaimStopPaymentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimStopPaymentId, value, "ClaimStopPaymentId", True)
            End Set
        End Property

        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' ClaimControlId and the three numbers below are all Integers with EmitDefaultValue False.
        ''' Any of them that is 0 is left out of the message, and the receiver cannot tell 0 from
        ''' absent.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        ''' <summary>
        ''' A claimant number of 0 is not sent, so a key built without it reads back with
        ''' ClaimantNum 0.
        ''' </summary>
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer
        ''' <summary>
        ''' The feature number follows the same rule: 0 is omitted on write and restored as 0 on
        ''' read.
        ''' </summary>
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        <DataField("claimtransaction_num")>
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' The transaction number is likewise omitted at 0. A key that carries only
        ''' ClaimStopPaymentId sends just that one element, with the other members absent.
        ''' </summary>
        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        ''' <summary>
        ''' A status of 0 is not sent and reads back as 0.
        ''' </summary>
        <DataField("claimtransactionstatus_id")>
        <DataMember(Name:="ClaimTransactionStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionStatusId As Integer
        Public Property ClaimTransactionStatusId() As Integer
            Get
                Return m_ClaimTransactionStatusId
            End Get
            Set(ByVal value As Integer)
                ' Like every setter here, this one passes its own property name to SetFieldValue,
                ' following the same pattern as StopPayment. Keep the string matched to the
                ' property when renaming.
                SetFieldValue(Of Integer)(m_ClaimTransactionStatusId, value, "ClaimTransactionStatusId", True)
            End Set
        End Property
    End Class
End Namespace
