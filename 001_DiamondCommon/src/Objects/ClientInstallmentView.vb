' Holds one billing installment line for a client's policy as a data-contract object derived from
' InsObject. It carries client and policy ids, policy text, two image numbers, an amount, due and
' roll dates and an installment number. Every property setter hands the new value and the
' property's name to the inherited SetFieldValue rather than writing its field. Three
' serialization callbacks handle blanks. Before writing, a blank Policy becomes Nothing and an
' empty date is put into its nothing form; after writing and after reading, both are turned back
' into their empty forms.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClientInstallmentView
        Inherits InsObject

        <DataField("client_id"), DataMember(Name:="ClientID", EmitDefaultValue:=False)> Private m_ClientID As Integer
        ''' <summary>
        ''' Protected rather than Private, so a derived class can change PolicyId directly without
        ''' going through the property setter and SetFieldValue.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("policy"), DataMember(Name:="Policy", EmitDefaultValue:=False)> Private m_Policy As String = String.Empty
        <DataField("activeimage_num"), DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)> Private m_ActiveImageNumber As Integer
        <DataField("lastimage_num"), DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)> Private m_LastImageNumber As Integer
        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero amount is omitted from the output and reads back as
        ''' zero, as is a zero in any Integer field here. After a round trip, 0 and an absent value
        ''' cannot be told apart.
        ''' </summary>
        <DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> Private m_Amount As Decimal
        <DataField("due_date"), DataMember(Name:="DueDate", EmitDefaultValue:=False)> Private m_DueDate As InsDateTime
        <DataField("roll_date"), DataMember(Name:="RollDate", EmitDefaultValue:=False)> Private m_RollDate As InsDateTime
        <DataField("billinginstallment_num"), DataMember(Name:="BillingInstallmentNumber", EmitDefaultValue:=False)> Private m_BillingInstallmentNumber As Integer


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


        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_Amount, Value, "Amount", True)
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


        Public Property RollDate As InsDateTime
            Get
                Return m_RollDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_RollDate, Value, "RollDate", True)
            End Set
        End Property


        Public Property BillingInstallmentNumber As Integer
            Get
                Return m_BillingInstallmentNumber
            End Get
            Set(Value As Integer)
                SetFieldValue(m_BillingInstallmentNumber, Value, "BillingInstallmentNumber", True)
            End Set
        End Property


        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Policy) Then m_Policy = Nothing
            ' Each date is swapped from its empty form to its nothing form before writing,
            ' mirroring the Policy line above. OnSerializedMethod swaps it back once writing ends.
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
            If m_RollDate.IsEmpty Then m_RollDate.SetToNothing()
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Policy Is Nothing Then m_Policy = String.Empty
            ' Undoes the changes OnSerializingMethod made to the live fields, so the object stays
            ' usable after being written. For example, a Policy of "" goes out as Nothing and is
            ' "" again here.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_RollDate.IsNothing Then m_RollDate.SetToEmpty()
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Input that omitted Policy or a date leaves that field in its nothing state, since
            ' field initializers do not run on deserialization. These lines bring Policy back to
            ' String.Empty and each date to its empty form.
            If m_Policy Is Nothing Then m_Policy = String.Empty
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_RollDate.IsNothing Then m_RollDate.SetToEmpty()
        End Sub

    End Class
End Namespace
