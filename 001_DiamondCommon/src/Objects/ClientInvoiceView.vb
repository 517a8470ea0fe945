' Holds one invoice line for a client's policy as a data-contract object derived from InsObject.
' It carries client, policy and billing-account ids, policy text, two image numbers, an
' outstanding amount, an invoice number, a due date and a printed flag. Each setter hands the
' value and the property's name to the inherited SetFieldValue. The serialization callbacks treat
' Policy and DueDate as the installment view treats its fields: blank values go to their nothing
' forms before writing and come back after writing and after reading. Here only one date takes
' part, where the installment view has two.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClientInvoiceView
        Inherits InsObject

        <DataField("client_id"), DataMember(Name:="ClientID", EmitDefaultValue:=False)> Private m_ClientID As Integer
        ''' <summary>
        ''' Protected while its neighbours are Private, so subclasses can assign it directly and
        ''' skip SetFieldValue.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("policy"), DataMember(Name:="Policy", EmitDefaultValue:=False)> Private m_Policy As String = String.Empty
        <DataField("activeimage_num"), DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)> Private m_ActiveImageNumber As Integer
        <DataField("lastimage_num"), DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)> Private m_LastImageNumber As Integer
        ''' <summary>
        ''' EmitDefaultValue:=False drops a zero balance from the output, and it deserializes as 0
        ''' again. Afterwards, a zero balance and a missing one look alike.
        ''' </summary>
        <DataField("current_outstanding_amount"), DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> Private m_CurrentOutstandingAmount As Decimal
        <DataField("billinginvoice_num"), DataMember(Name:="BillingInvoiceNumber", EmitDefaultValue:=False)> Private m_BillingInvoiceNumber As Integer
        <DataField("due_date"), DataMember(Name:="DueDate", EmitDefaultValue:=False)> Private m_DueDate As InsDateTime
        ''' <summary>
        ''' A False Printed value is not written and comes back as False, so only True ever appears
        ''' in the output.
        ''' </summary>
        <DataField("printed"), DataMember(Name:="Printed", EmitDefaultValue:=False)> Private m_Printed As Boolean
        ''' <summary>
        ''' BillingAccountID appears in this view but not in ClientInstallmentView. Like the other
        ''' Integer ids, a 0 here is omitted from the output.
        ''' </summary>
        <DataField("billingaccount_id"), DataMember(Name:="BillingAccountID", EmitDefaultValue:=False)> Private m_BillingAccountID As Integer


        Public Property ClientID As Integer
            Get
                Return m_ClientID
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClientID, Value, "ClientID", True)
            End Set
        End Property


        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property


        Public Property Policy As String
            Get
                Return m_Policy
            End Get
            Set(Value As String)
                SetFieldValue(m_Policy, Value, "Policy", True)
            End Set
        End Property


        Public Property ActiveImageNumber As Integer
            Get
                Return m_ActiveImageNumber
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ActiveImageNumber, Value, "ActiveImageNumber", True)
            End Set
        End Property


        Public Property LastImageNumber As Integer
            Get
                Return m_LastImageNumber
            End Get
            Set(Value As Integer)
                SetFieldValue(m_LastImageNumber, Value, "LastImageNumber", True)
            End Set
        End Property


        Public Property CurrentOutstandingAmount As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_CurrentOutstandingAmount, Value, "CurrentOutstandingAmount", True)
            End Set
        End Property


        Public Property BillingInvoiceNumber As Integer
            Get
                Return m_BillingInvoiceNumber
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingInvoiceNumber, Value, "BillingInvoiceNumber", True)
            End Set
        End Property


        Public Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_DueDate, Value, "DueDate", True)
            End Set
        End Property


        Public Property Printed As Boolean
            Get
                Return m_Printed
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_Printed, Value, "Printed", True)
            End Set
        End Property


        Public Property BillingAccountID As Integer
            Get
                Return m_BillingAccountID
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingAccountID, Value, "BillingAccountID", True)
            End Set
        End Property


        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace-only Policy text counts as blank. For example, "  " is written as absent
            ' and ends up as String.Empty, both after writing and after reading.
            If String.IsNullOrWhiteSpace(m_Policy) Then m_Policy = Nothing
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Policy Is Nothing Then m_Policy = String.Empty
            ' Needed because OnSerializingMethod changed the live fields, not a copy. Without this
            ' step, an object that had just been serialized would keep Policy as Nothing.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Fields absent from the input are not filled by initializers, so Policy would
            ' otherwise stay Nothing. The due date is likewise moved from its nothing form back to
            ' its empty one.
            If m_Policy Is Nothing Then m_Policy = String.Empty
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

    End Class
End Namespace
