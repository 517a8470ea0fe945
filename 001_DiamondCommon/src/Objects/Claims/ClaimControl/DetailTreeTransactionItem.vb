' Describes one transaction node under a claim feature in the detail tree. It is identified by
' claimant, feature and transaction numbers and carries a status, split number, bulk-check flag,
' scheduled payment cycle, check number and attached workflow items. Three setters go through the
' base class's SetFieldValue, while the rest write their fields directly. The serialization
' callbacks apply one rule to Description and CheckNumber: blank values are left out of the
' serialized form, and in memory both are kept as non-null strings.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Claims.ClaimControl

    <Serializable()> _
    <DataContract()> _
    Partial Public Class DetailTreeTransactionItem : Inherits InsObject

#Region " Member Variables "

        ''' <summary>
        ''' The first three numbers identify the transaction; the feature item class uses the same
        ''' claimant and feature number pair.
        ''' </summary>
        <DataField("claimant_num")> _
        <DataMember([EmitDefaultValue]:=False, Name:="ClaimantNum")> _
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num")> _
        <DataMember([EmitDefaultValue]:=False, Name:="FeatureNum")> _
        Protected m_FeatureNum As Integer

        <DataField("claimtransaction_num")> _
        <DataMember([EmitDefaultValue]:=False, Name:="TransactionNum")> _
        Protected m_TransactionNum As Integer

        <DataField("dscr")> _
        <DataMember([EmitDefaultValue]:=False, Name:="Description")> _
        Protected m_Description As String

        <DataField("claimtransactionstatus_id")> _
        <DataMember([EmitDefaultValue]:=False, Name:="Status")> _
        Protected m_Status As ClaimTransactionStatus

        <DataField("claimtransactionsplit_num")> _
        <DataMember([EmitDefaultValue]:=False, Name:="ClaimTransactionSplitNum")> _
        Protected m_ClaimTransactionSplitNum As Integer

        <DataField("bulk_check")> _
        <DataMember([EmitDefaultValue]:=False, Name:="BulkCheck")> _
        Protected m_BulkCheck As Boolean

        <DataField("claimscheduledpaymentcycle_id")> _
        <DataMember([EmitDefaultValue]:=False, Name:="ClaimScheduledPaymentCycleId")> _
        Protected m_ClaimScheduledPaymentCycleId As Integer

        <DataField("check_number")> _
        <DataMember([EmitDefaultValue]:=False, Name:="CheckNumber")> _
        Protected m_CheckNumber As String

#End Region

#Region " Public Interface "

#Region " Constructor "

        Public Sub New()

        End Sub

        ''' <summary>
        ''' ClaimantNum is not among the parameters and stays 0 until it is set through its
        ''' property.
        ''' </summary>
        Public Sub New(featureNum As Integer, transactionNum As Integer, description As String)
            m_FeatureNum = featureNum
            m_TransactionNum = transactionNum
            m_Description = description
            m_Status = Status
            m_ClaimTransactionSplitNum = ClaimTransactionSplitNum
            m_BulkCheck = BulkCheck

        End Sub

#End Region

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        Public Property TransactionNum As Integer
            Get
                Return m_TransactionNum
            End Get
            Set(value As Integer)
                m_TransactionNum = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
            End Set
        End Property

        Public Property Status As ClaimTransactionStatus
            Get
                Return m_Status
            End Get
            Set(value As ClaimTransactionStatus)
                m_Status = value
            End Set
        End Property

        Public Property ClaimTransactionSplitNum As Integer
            Get
                Return m_ClaimTransactionSplitNum
            End Get
            Set(value As Integer)
                m_ClaimTransactionSplitNum = value
            End Set
        End Property

        Public Property BulkCheck As Boolean
            Get
                Return m_BulkCheck
            End Get
            Set(value As Boolean)
                m_BulkCheck = value
            End Set
        End Property

        Public Property ClaimScheduledPaymentCycleId As Integer
            Get
                Return m_ClaimScheduledPaymentCycleId
            End Get
            Set(value As Integer)
                ' Passes the property's own name to SetFieldValue, not the
                ' claimscheduledpaymentcycle_id name from the DataField attribute.
                SetFieldValue(m_ClaimScheduledPaymentCycleId, value, "ClaimScheduledPaymentCycleId")
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(value As String)
                SetFieldValue(m_CheckNumber, value, "CheckNumber")
            End Set
        End Property

        ''' <summary>
        ''' Workflow items are serialized as their own member with no DataField attribute; a Nothing
        ''' collection is omitted from the output.
        ''' </summary>
        <DataMember(Name:="Workflow", EmitDefaultValue:=False)>
        Protected m_Workflow As InsCollection(Of Objects.Workflow.Workflow)
        ''' <summary>
        ''' The getter stores and returns an empty collection when none is set; the setter passes
        ''' False to SetFieldValue, where IsRepresented in the feature item passes True.
        ''' </summary>
        Public Property Workflow As InsCollection(Of Objects.Workflow.Workflow)
            Get
                If m_Workflow Is Nothing Then
                    m_Workflow = New InsCollection(Of Objects.Workflow.Workflow)
                End If
                Return m_Workflow
            End Get
            Set(value As InsCollection(Of Objects.Workflow.Workflow))
                SetFieldValue(m_Workflow, value, "Workflow", False)
            End Set
        End Property


        ''' <summary>
        ''' Each string is handled on its own: one that is Nothing, empty or whitespace becomes
        ''' Nothing, so EmitDefaultValue:=False omits it.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CheckNumber) Then
                m_CheckNumber = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores both to empty strings after writing; for example, a check number of " " is
        ''' written as absent and left as "" afterwards.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_CheckNumber Is Nothing Then
                m_CheckNumber = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Either member absent from the input stays Nothing because the constructor is not run on
        ''' deserialization, so it is turned into an empty string here and freshly deserialized
        ''' objects hold empty strings for both.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_CheckNumber Is Nothing Then
                m_CheckNumber = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
