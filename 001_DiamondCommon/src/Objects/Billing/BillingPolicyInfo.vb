' Holds a summary of one billing policy as a data contract object: the account and term ids, the
' insured name and policy text, the effective and cancel dates, the reinstate, renew and
' collections flags, and the related amounts. Each value lives in a Protected field that has a
' DataMember wire name, and some fields also have a DataField column name. Each property getter
' returns its field, and each setter passes the field, the value and the property's name to the
' inherited SetFieldValue. Three serialization callbacks run in order around a write or a read.
' Before writing, empty strings and empty dates are switched to Nothing. After writing and after
' reading, they are switched back to String.Empty and the empty InsDateTime state.
Imports System.Runtime.Serialization

Namespace Objects.Billing
    ''' <summary>Inherits from insobject and stores the most common info for a billing policy</summary>
    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BillingPolicyInfo
        Inherits InsObject

#Region "Fields"

        ''' <summary>
        ''' The DataMember Name string fixes the serialized name, so renaming the field or property
        ''' does not change the wire format. Because of EmitDefaultValue:=False, a BillingAccountId
        ''' of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Protected m_BillingAccountId As Integer
        ''' <summary>
        ''' Starts as String.Empty rather than Nothing, so callers can use it without a null check.
        ''' OnSerializingMethod turns an empty or blank value into Nothing so it is left out of the
        ''' output, and the other two callbacks put String.Empty back.
        ''' </summary>
        <DataMember(Name:="InsuredName", EmitDefaultValue:=False)>
        Protected m_InsuredName As String = String.Empty
        <DataMember(Name:="Policy", EmitDefaultValue:=False)>
        Protected m_Policy As String = String.Empty
        ''' <summary>
        ''' EffDate and CancelDate have no DataField column, like BillingAccountId, InsuredName and
        ''' Policy above. The callbacks at the end of the class swap their empty state with their
        ''' Nothing state.
        ''' </summary>
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)>
        Protected m_EffDate As InsDateTime
        <DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
        Protected m_CancelDate As InsDateTime
        ''' <summary>
        ''' The Boolean flags from here on each have a DataField column name. False is the default
        ''' for a Boolean, so a False flag is not written and reads back as False.
        ''' </summary>
        <DataMember(Name:="DoNotReinstate", EmitDefaultValue:=False)>
        <Attributes.DataField("do_not_reinstate")>
        Protected m_DoNotReinstate As Boolean
        <DataMember(Name:="Cancelled", EmitDefaultValue:=False)>
        <Attributes.DataField("cancelled")>
        Protected m_Cancelled As Boolean
        <DataMember(Name:="NonRenew", EmitDefaultValue:=False)>
        <Attributes.DataField("nonrenew")>
        Protected m_NonRenew As Boolean
        ''' <summary>
        ''' Amounts are Decimal, and 0 is their default under EmitDefaultValue:=False. After a read,
        ''' a zero amount and an omitted amount therefore look the same.
        ''' </summary>
        <DataMember(Name:="AmountToReinstate", EmitDefaultValue:=False)>
        <Attributes.DataField("amount_to_reinstate")>
        Protected m_AmountToReinstate As Decimal
        <DataMember(Name:="AmountToRenew", EmitDefaultValue:=False)>
        <Attributes.DataField("amount_to_renew")>
        Protected m_AmountToRenew As Decimal
        <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)>
        Protected m_PolicyTermId As Integer
        ''' <summary>
        ''' DownPaymentAmount has no DataField attribute, whereas CompanyRulesDownPaymentAmount
        ''' below maps to its own column. The two are separate values, and this class never copies
        ''' one into the other.
        ''' </summary>
        <DataMember(Name:="DownPaymentAmount", EmitDefaultValue:=False)>
        Protected m_DownPaymentAmount As Decimal
        <DataMember(Name:="ExcludeFromCollections", EmitDefaultValue:=False)>
        <Attributes.DataField("exclude_from_collections")>
        Protected m_ExcludeFromCollections As Boolean
        <DataMember(Name:="SuppressInvoices", EmitDefaultValue:=False)>
        <Attributes.DataField("suppress_invoices")>
        Protected m_SuppressInvoices As Boolean
        <DataMember(Name:="AllowElectronicPayments", EmitDefaultValue:=False)>
        <Attributes.DataField("allow_electronic_payments")>
        Protected m_AllowElectronicPayments As Boolean
        ''' <summary>
        ''' StateId is the only field in this class that passes True as a second argument to
        ''' DataField.
        ''' </summary>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        <Attributes.DataField("state_id", True)>
        Protected m_StateId As Integer
        <DataMember(Name:="CompanyRulesDownPaymentAmount", EmitDefaultValue:=False)>
        <Attributes.DataField("CompanyRulesDownPaymentAmount")>
        Protected m_CompanyRulesDownPaymentAmount As Decimal

#End Region

#Region "Constructor"

#End Region

#Region "Properties"

        Public Property BillingAccountId() As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(value As Integer)
                ' Each setter in this class goes through SetFieldValue rather than assigning the
                ' field directly. The third argument is a plain string that the compiler does not
                ' check, so it must be kept equal to the property name when renaming.
                SetFieldValue(m_BillingAccountId, value, "BillingAccountId")
            End Set
        End Property

        Public Property InsuredName() As String
            Get
                Return m_InsuredName
            End Get
            Set(value As String)
                SetFieldValue(m_InsuredName, value, "InsuredName")
            End Set
        End Property

        Public Property Policy() As String
            Get
                Return m_Policy
            End Get
            Set(value As String)
                SetFieldValue(m_Policy, value, "Policy")
            End Set
        End Property

        Public Property EffDate() As InsDateTime
            Get
                Return m_EffDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffDate, value, "EffDate")
            End Set
        End Property

        Public Property CancelDate() As InsDateTime
            Get
                Return m_CancelDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CancelDate, value, "CancelDate")
            End Set
        End Property

        Public Property DoNotReinstate() As Boolean
            Get
                Return m_DoNotReinstate
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DoNotReinstate, value, "DoNotReinstate")
            End Set
        End Property

        Public Property Cancelled() As Boolean
            Get
                Return m_Cancelled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Cancelled, value, "Cancelled")
            End Set
        End Property

        Public Property NonRenew() As Boolean
            Get
                Return m_NonRenew
            End Get
            Set(value As Boolean)
                SetFieldValue(m_NonRenew, value, "NonRenew")
            End Set
        End Property

        Public Property AmountToReinstate() As Decimal
            Get
                Return m_AmountToReinstate
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AmountToReinstate, value, "AmountToReinstate")
            End Set
        End Property

        Public Property AmountToRenew() As Decimal
            Get
                Return m_AmountToRenew
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AmountToRenew, value, "AmountToRenew")
            End Set
        End Property


        ''' <summary>
        ''' Field that represents policy_term.policy_term_id
        ''' </summary>
        ''' <value>The policy_term.policy_term_id value</value>
        ''' <returns>The policy_term.policy_term_id value</returns>
        Public Property PolicyTermId() As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyTermId, value, "PolicyTermId")
            End Set
        End Property


        ''' <summary>
        ''' Field that represents billingpolicy.downpayment_amount
        ''' </summary>
        ''' <value>The downpayment_amount value</value>
        ''' <returns>The downpayment_amount value</returns>
        Public Property DownPaymentAmount() As Decimal
            Get
                Return m_DownPaymentAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_DownPaymentAmount, value, "DownPaymentAmount")
            End Set
        End Property

        Public Property ExcludeFromCollections As Boolean
            Get
                Return m_ExcludeFromCollections
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeFromCollections, value, "ExcludeFromCollections")
            End Set
        End Property

        Public Property SuppressInvoices As Boolean
            Get
                Return m_SuppressInvoices
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SuppressInvoices, value, "SuppressInvoices")
            End Set
        End Property

        Public Property AllowElectronicPayments As Boolean
            Get
                Return m_AllowElectronicPayments
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AllowElectronicPayments, value, "AllowElectronicPayments")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents state.state_id
        ''' </summary>
        ''' <value>The state.state_id value</value>
        ''' <returns>The state.state_id value</returns>
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId")
            End Set
        End Property

        ''' <summary>
        ''' Field that represents billingcompanyrules.downpayment_amount
        ''' </summary>
        ''' <value>The CompanyRulesDownPaymentAmount value</value>
        ''' <returns>The CompanyRulesDownPaymentAmount value</returns>  
        Public Property CompanyRulesDownPaymentAmount() As Decimal
            Get
                Return m_CompanyRulesDownPaymentAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CompanyRulesDownPaymentAmount, value, "CompanyRulesDownPaymentAmount")
            End Set
        End Property

#End Region

#Region "Methods"

        'This section is required to get XML Serialization to work for null
        'value types with our custom InsDateTime type
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace matches Nothing, "" and blank text such as "   ". Setting the
            ' field to Nothing makes it equal its default, so EmitDefaultValue:=False drops it
            ' from the output. A name of "   " is therefore not written, and OnSerializedMethod
            ' then leaves it as String.Empty.
            If String.IsNullOrWhiteSpace(m_InsuredName) Then
                m_InsuredName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Policy) Then
                m_Policy = Nothing
            End If

            ' An empty date is switched to the InsDateTime Nothing state only for the duration of
            ' the write. OnSerializedMethod switches it back once the write is done.
            If m_EffDate.IsEmpty() Then
                m_EffDate.SetToNothing()
            End If

            If m_CancelDate.IsEmpty() Then
                m_CancelDate.SetToNothing()
            End If
        End Sub

        ' At the end of serialization set the serialized variable back to empty
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after the write and undoes OnSerializingMethod. Without it, serializing would
            ' leave Nothing in these fields of the live object.
            If m_InsuredName Is Nothing Then
                m_InsuredName = String.Empty
            End If

            If m_Policy Is Nothing Then
                m_Policy = String.Empty
            End If

            If m_EffDate.IsNothing Then
                m_EffDate.SetToEmpty()
            End If

            If m_CancelDate.IsNothing Then
                m_CancelDate.SetToEmpty()
            End If
        End Sub

        ' At the end of deserialisation set the variable back to empty
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The data contract serializer does not run field initializers. A member that was left
            ' out of the input therefore arrives here as Nothing, and this step restores the
            ' String.Empty that a new object gets from its initializers.
            If m_InsuredName Is Nothing Then
                m_InsuredName = String.Empty
            End If

            If m_Policy Is Nothing Then
                m_Policy = String.Empty
            End If

            ' Dates read in the Nothing state are moved to the empty state. This matches the state
            ' OnSerializedMethod leaves after a write.
            If m_EffDate.IsNothing Then
                m_EffDate.SetToEmpty()
            End If

            If m_CancelDate.IsNothing Then
                m_CancelDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class
End Namespace
