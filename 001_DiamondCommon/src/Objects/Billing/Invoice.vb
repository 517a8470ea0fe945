' Holds one billing invoice row from the BillingInvoice table. DataField attributes tie most
' fields to columns, and DataMember attributes expose every field to data-contract serialization.
' The four amounts at the end of the member list have no column mapping and travel only with the
' serialized object. Properties read fields directly and write through SetFieldValue. The
' serialization hooks share three fields: ScanLine and the two due dates are switched to Nothing
' when blank or empty before writing. They are turned back to empty afterward on the sender and
' after reading on the receiver.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "BillingInvoice", "", New String() {"policy_id", "billinginvoice_num"})> _
    Public Class Invoice
        Inherits InsTableObject

#Region " Member Variables "

        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("printed")> _
        <DataMember(Name:="Printed", EmitDefaultValue:=False)> _
        Protected m_Printed As Boolean

        <DataField("prior_outstanding_amount")> _
        <DataMember(Name:="PriorOutstandingAmount", EmitDefaultValue:=False)> _
        Protected m_PriorOutstandingAmount As Decimal

        <DataField("due_date")> _
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
        Protected m_DueDate As InsDateTime

        <DataField("current_outstanding_amount")> _
        <DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
        Protected m_CurrentOutstandingAmount As Decimal

        <DataField("tax_rate")> _
        <DataMember(Name:="TaxRate", EmitDefaultValue:=False)> _
        Protected m_TaxRate As Decimal

        <DataField("tax_amount")> _
        <DataMember(Name:="TaxAmount", EmitDefaultValue:=False)> _
        Protected m_TaxAmount As Decimal

        ''' <summary>
        ''' The initializer runs only when the object is constructed; the serializers used with
        ''' Serializable and DataContract types create instances without running initializers, so
        ''' OnDeserializedMethod has to restore String.Empty itself.
        ''' </summary>
        <DataField("scanline")> _
        <DataMember(Name:="ScanLine", EmitDefaultValue:=False)> _
        Protected m_ScanLine As String = String.Empty

        <DataField("billinginvoice_num")> _
        <DataMember(Name:="BillingInvoiceNum", EmitDefaultValue:=False)> _
        Protected m_BillingInvoiceNum As Integer

        ''' <summary>
        ''' This is the second InsDateTime in the class, and the serialization hooks switch it
        ''' between empty and Nothing exactly as they do DueDate.
        ''' </summary>
        <DataField("agencybill_due_date")> _
        <DataMember(Name:="AgencyBillDueDate", EmitDefaultValue:=False)> _
        Protected m_AgencyBillDueDate As InsDateTime

        <DataField("agencybill_current_outstanding")> _
        <DataMember(Name:="AgencyBillCurrentOutstanding", EmitDefaultValue:=False)> _
        Protected m_AgencyBillCurrentOutstanding As Decimal

        ''' <summary>
        ''' This field and the three after it have no DataField, so they are not mapped to columns
        ''' by attribute and exist only in serialized form.
        ''' </summary>
        <DataMember(Name:="FuturePremiumAmount", EmitDefaultValue:=False)> _
        Protected m_FuturePremiumAmount As Decimal

        <DataMember(Name:="BillingAccountCurrentOutstanding", EmitDefaultValue:=False)> _
        Protected m_BillingAccountCurrentOutstanding As Decimal

        <DataMember(Name:="FutureMchgAmount", EmitDefaultValue:=False)> _
        Protected m_FutureMchgAmount As Decimal

        <DataMember(Name:="FutureSchgAmount", EmitDefaultValue:=False)>
        Protected m_FutureSchgAmount As Decimal

#End Region

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property Printed() As Boolean
            Get
                Return m_Printed
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Printed, value, "Printed", True)
            End Set
        End Property

        Public Property PriorOutstandingAmount() As Decimal
            Get
                Return m_PriorOutstandingAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PriorOutstandingAmount, value, "PriorOutstandingAmount", True)
            End Set
        End Property

        Public Property DueDate() As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DueDate, value, "DueDate", True)
            End Set
        End Property

        Public Property CurrentOutstandingAmount() As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount", True)
            End Set
        End Property

        Public Property TaxRate() As Decimal
            Get
                Return m_TaxRate
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_TaxRate, value, "TaxRate", True)
            End Set
        End Property
        Public Property TaxAmount() As Decimal
            Get
                Return m_TaxAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_TaxAmount, value, "TaxAmount", True)
            End Set
        End Property
        Public Property ScanLine() As String
            Get
                ' Whatever left the field Nothing, the getter replaces it with String.Empty and
                ' stores that, so callers never receive Nothing from this property.
                If m_ScanLine Is Nothing Then m_ScanLine = String.Empty
                Return m_ScanLine
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ScanLine, value, "ScanLine", True)
            End Set
        End Property

        Public Property BillingInvoiceNum() As Integer
            Get
                Return m_BillingInvoiceNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingInvoiceNum, value, "BillingInvoiceNum", True)
            End Set
        End Property

        Public Property AgencyBillDueDate() As InsDateTime
            Get
                Return m_AgencyBillDueDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_AgencyBillDueDate, value, "AgencyBillDueDate", True)
            End Set
        End Property

        Public Property AgencyBillCurrentOutstanding() As Decimal
            Get
                Return m_AgencyBillCurrentOutstanding
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_AgencyBillCurrentOutstanding, value, "AgencyBillCurrentOutstanding", True)
            End Set
        End Property

        Public Property FuturePremiumAmount As Decimal
            Get
                Return m_FuturePremiumAmount
            End Get
            Set(value As Decimal)
                ' NameOf ties the name passed to SetFieldValue to the property, so these four
                ' setters follow a rename automatically, unlike the literals used above.
                SetFieldValue(m_FuturePremiumAmount, value, NameOf(FuturePremiumAmount), True)
            End Set
        End Property

        Public Property BillingAccountCurrentOutstanding As Decimal
            Get
                Return m_BillingAccountCurrentOutstanding
            End Get
            Set(value As Decimal)
                SetFieldValue(m_BillingAccountCurrentOutstanding, value, NameOf(BillingAccountCurrentOutstanding), True)
            End Set
        End Property

        Public Property FutureMchgAmount As Decimal
            Get
                Return m_FutureMchgAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FutureMchgAmount, value, NameOf(FutureMchgAmount), True)
            End Set
        End Property

        Public Property FutureSchgAmount As Decimal
            Get
                Return m_FutureSchgAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FutureSchgAmount, value, NameOf(FutureSchgAmount), True)
            End Set
        End Property

#Region " Helper Methods "
        ' Explained in Installment.vb class
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' A ScanLine that is Nothing, empty or whitespace only is written as Nothing, which
            ' EmitDefaultValue False leaves out of the output; for example "   " is dropped here
            ' and becomes String.Empty on both sides afterward, so whitespace-only scan lines do
            ' not survive serialization.
            If String.IsNullOrWhiteSpace(m_ScanLine) Then m_ScanLine = Nothing
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
            If m_AgencyBillDueDate.IsEmpty Then m_AgencyBillDueDate.SetToNothing()
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' After writing, the sender's object gets String.Empty and empty dates back, so a
            ' ScanLine that went in as whitespace comes out as String.Empty, not as its original
            ' text.
            If m_ScanLine Is Nothing Then m_ScanLine = String.Empty
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_AgencyBillDueDate.IsNothing Then m_AgencyBillDueDate.SetToEmpty()
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' On the received copy, a ScanLine omitted from the data is still Nothing because no
            ' initializer ran, and it is set to String.Empty here; the two dates get the same
            ' treatment as in the other billing classes.
            If m_ScanLine Is Nothing Then m_ScanLine = String.Empty
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_AgencyBillDueDate.IsNothing Then m_AgencyBillDueDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
