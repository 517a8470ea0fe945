' Holds the five integer values of one ClaimTransactionPttooLink row, tying a claim control,
' claimant, feature and transaction number to a payee PTTOO item id. Every field is both a
' DataField column and a WCF DataMember. Every setter routes through the inherited SetFieldValue
' with its property name and True instead of assigning directly. The class declares no
' serialization callbacks of its own, so the fields are written and read exactly as held.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Transaction
    ''' <summary>
    ''' The explicit contract Name keeps the wire name fixed at ClaimTransactionPayToTheOrderOfLink
    ''' even if the class is renamed, while changing that Name changes the contract that clients
    ''' expect.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="ClaimTransactionPayToTheOrderOfLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimTransactionPttooLink", "",
    New String() {"claimcontrol_id", "claimant_num", "claimfeature_num", "claimtransaction_num", "claimtransactionpayeepttooitems_id"})>
Public Class TransactionPTTOOLink
        Inherits InsObject
#Region " Data Members "
        ''' <summary>
        ''' A zero in any of these ids is omitted from the WCF message because EmitDefaultValue is
        ''' False; the receiver still reads 0, since that is the Integer default.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num")>
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> Protected m_ClaimTransactionNum As Integer
        <DataField("claimtransactionpayeepttooitems_id")>
        <DataMember(Name:="ClaimTransactionPayeePTTOOItemsId", EmitDefaultValue:=False)> Protected m_ClaimTransactionPayeePTTOOItemsId As Integer
#End Region
#Region " Public Properties "
        ''' Claim Control ID
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' The property's own name is passed as a string literal, so renaming a property
                ' means renaming this literal with it to keep the two in step.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' Claimant Number
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        ''' Feature Number
        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        ''' Transaction Number
        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        ''' Payee PTTOO Item ID
        Public Property ClaimTransactionPayeePTTOOItemsId As Integer
            Get
                Return m_ClaimTransactionPayeePTTOOItemsId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionPayeePTTOOItemsId, value, "ClaimTransactionPayeePTTOOItemsId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
