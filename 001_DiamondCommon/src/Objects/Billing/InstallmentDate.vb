' Carries installment date and amount details for serialization, using the same protected-field
' and SetFieldValue pattern as Installment but deriving from InsObject with no DataTable
' attribute. Only the PolicyId field has a DataField mapping, and the other members exist for
' data-contract transfer alone. The three serialization hooks keep DueDate and RollDate empty on
' both sides of a transfer, switching them to Nothing only while the object is being written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InstallmentDate
        Inherits InsObject
        ''' <summary>
        ''' Because EmitDefaultValue is False, a NextOpenInstallment of False is omitted from the
        ''' output and comes back as False simply as the Boolean default.
        ''' </summary>
        <DataMember(Name:="NextOpenInstallment", EmitDefaultValue:=False)> _
        Protected m_NextOpenInstallment As Boolean
        <DataMember(Name:="BillingInstallmentNum", EmitDefaultValue:=False)> _
        Protected m_BillingInstallmentNum As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
        Protected m_DueDate As InsDateTime
        ''' <summary>
        ''' This is the one column mapping in the class; the base is InsObject rather than the
        ''' InsTableObject used by Installment, and no table is named here.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal
        <DataMember(Name:="RollDate", EmitDefaultValue:=False)> _
        Protected m_RollDate As InsDateTime
        ''' <summary>
        ''' Neither this member nor NextOpenInstallment has a counterpart on Installment, while the
        ''' remaining members share their names and types with Installment members.
        ''' </summary>
        <DataMember(Name:="BillingChargesCreditsTypeID", EmitDefaultValue:=False)> _
        Protected m_BillingChargesCreditsTypeID As Integer
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
        Protected m_RenewalVer As Integer

        Public Property NextOpenInstallment() As Boolean
            Get
                Return m_NextOpenInstallment
            End Get
            Set(ByVal value As Boolean)
                ' Setters pass the field, value, property name and True to the base SetFieldValue;
                ' the names are string literals, so renaming a property means updating its literal
                ' by hand.
                Me.SetFieldValue(m_NextOpenInstallment, value, "NextOpenInstallment", True)
            End Set
        End Property

        Public Property BillingInstallmentNum() As Integer
            Get
                Return m_BillingInstallmentNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_BillingInstallmentNum, value, "BillingInstallmentNum", True)
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property DueDate() As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_DueDate, value, "DueDate", True)
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property RollDate() As InsDateTime
            Get
                Return m_RollDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_RollDate, value, "RollDate", True)
            End Set
        End Property

        Public Property BillingChargesCreditsTypeID() As Integer
            Get
                Return m_BillingChargesCreditsTypeID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_BillingChargesCreditsTypeID, value, "BillingChargesCreditsTypeID", True)
            End Set
        End Property

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_RenewalVer, value, "RenewalVer", True)
            End Set
        End Property

#Region " Helper Methods "
        ' Explained in Installment.vb class
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Before writing, empty dates become Nothing for the same two fields as in
            ' Installment; the change is made on the live object.
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
            If m_RollDate.IsEmpty Then m_RollDate.SetToNothing()
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After writing, the live object's dates go back to empty; without this the caller's
            ' object would be left holding Nothing dates.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_RollDate.IsNothing Then m_RollDate.SetToEmpty()
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On the received copy, Nothing dates become empty, so a DueDate that was empty on the
            ' sender is empty on the receiver too.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_RollDate.IsNothing Then m_RollDate.SetToEmpty()
        End Sub
#End Region

    End Class
End Namespace
