' Holds one billing installment row. DataField attributes map its fields to columns of the
' BillingInstallment table, and DataMember attributes expose them to data-contract serialization.
' Every property reads its protected field directly and writes through the base class's
' SetFieldValue, passing the property name and True, so all changes take one path. Three
' serialization hooks share the two date fields. Before writing, empty dates become Nothing. After
' writing, the live object gets its empty dates back. After reading, the received copy is brought
' to that same empty form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Billing

    ' To alleviate issue with MakeSerializable, merged Installment Table Object with Installment web object
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "BillingInstallment", "", New String() {
        "policy_id",
        "renewal_ver",
        "billinginstallment_num"
    })> _
    Public Class Installment
        Inherits InsTableObject
        Implements IStatusCode

        ''' <summary>
        ''' With EmitDefaultValue False, a member holding its type's default (0 for numbers, False
        ''' for Booleans, Nothing for references) is left out of the serialized data and the reader
        ''' keeps its own default, so a PolicyId of 0 travels as an absent member rather than as a
        ''' written 0.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("due_date")> _
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
        Protected m_DueDate As InsDateTime

        <DataField("amount")> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        <DataField("roll_date")> _
        <DataMember(Name:="RollDate", EmitDefaultValue:=False)> _
        Protected m_RollDate As InsDateTime

        <DataField("billinginstallment_num")> _
        <DataMember(Name:="BillingInstallmentNum", EmitDefaultValue:=False)> _
        Protected m_BillingInstallmentNum As Integer

        <DataField("policyimage_num")> _
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer

        <DataField("renewal_ver")> _
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
        Protected m_RenewalVer As Integer

        <DataField("tax_amount")> _
        <DataMember(Name:="TaxAmount", EmitDefaultValue:=False)> _
        Protected m_TaxAmount As Decimal

        <DataField("tax_rate")> _
        <DataMember(Name:="TaxRate", EmitDefaultValue:=False)> _
        Protected m_TaxRate As Decimal

        ''' <summary>
        ''' Unlike the fields above, this one has no DataField, so it is serialized but not mapped
        ''' to a table column by attribute; the same holds for m_StatusCode below.
        ''' </summary>
        <DataMember(Name:="ServiceChargeAmount", EmitDefaultValue:=False)>
        Protected m_ServiceChargeAmount As Decimal

        ''' <summary>
        ''' This is the only column mapping in the class that passes a second argument to DataField;
        ''' the other mappings give the column name alone.
        ''' </summary>
        <DataField("due_days", True)>
        <DataMember(Name:="DueDays", EmitDefaultValue:=False)>
        Protected m_DueDays As Integer

        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
        Protected m_StatusCode As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                ' Setters hand the field, the new value, the property name and True to
                ' SetFieldValue instead of assigning the field, so a new property should follow
                ' the same pattern to be handled like the others.
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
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

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property RollDate() As InsDateTime
            Get
                Return m_RollDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_RollDate, value, "RollDate", True)
            End Set
        End Property

        Public Property BillingInstallmentNum() As Integer
            Get
                Return m_BillingInstallmentNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillingInstallmentNum, value, "BillingInstallmentNum", True)
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalVer, value, "RenewalVer", True)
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

        Public Property TaxRate() As Decimal
            Get
                Return m_TaxRate
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_TaxRate, value, "TaxRate", True)
            End Set
        End Property

        Public Property ServiceChargeAmount As Decimal
            Get
                Return m_ServiceChargeAmount
            End Get
            Set(value As Decimal)
                ' NameOf keeps the name passed to SetFieldValue in step with the property if it is
                ' renamed, which the string literals in the setters above do not.
                SetFieldValue(m_ServiceChargeAmount, value, NameOf(ServiceChargeAmount), True)
            End Set
        End Property

        Public Property DueDays As Integer
            Get
                Return m_DueDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_DueDays, value, NameOf(DueDays), True)
            End Set
        End Property

        ''' <summary>
        ''' Used for web services
        ''' </summary>
        ''' <remarks></remarks>
        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(m_StatusCode, value, NameOf(StatusCode), True)
            End Set
        End Property

#Region " Helper Methods "

        '
        ' Set Nothing values before serialization
        '
        ' The original problem was that a Nothing value will initially be changed to a string "0dN" like it's missing for serialization
        ' After that when this value is deserialized it will still hold the string and result in DB cast error of a string
        ' A string like "0dN" is a compressed date of 0 days and Nothing time. 
        ' Now we change it to Nothing so it will stay like that after deserialization
        ' 
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' Runs just before the object is written: an empty DueDate or RollDate is switched to
            ' its Nothing state in place, so the value written is Nothing rather than the empty
            ' form, and the live object is briefly changed.
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
            If m_RollDate.IsEmpty Then m_RollDate.SetToNothing()
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' Runs once writing has finished and undoes the switch above; without it, a date that
            ' was empty before serialization would stay Nothing on the sender's object afterward.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_RollDate.IsNothing Then m_RollDate.SetToEmpty()
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' Runs on the newly read copy and turns Nothing dates into the empty state, so both
            ' ends hold the same form: an installment whose RollDate was empty leaves as Nothing
            ' and arrives as empty.
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_RollDate.IsNothing Then m_RollDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
