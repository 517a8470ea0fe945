Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' This class inherits InsTableObject rather than InsPolicyObject and implements no unit-number
    ''' interface, so it declares its own m_PolicyId. Its DataTable key is only policy_id and
    ''' renewal_ver.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "RenewalOfferInstallmentDetail", "", "policy_id", "renewal_ver")>
    Public Class RenewalOfferInstallmentDetail
        Inherits InsTableObject

#Region " Member Variables "

        ''' <summary>
        ''' The fields are Protected rather than Private, so a derived class can write them directly
        ''' and bypass SetFieldValue.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Int32
        <DataField("renewal_ver")>
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
        Protected m_RenewalVersion As Int32
        ''' <summary>
        ''' BillingInstallmentNum and Num are not among the key columns named on the class.
        ''' </summary>
        <DataField("billinginstallment_num")>
        <DataMember(Name:="BillingInstallmentNum", EmitDefaultValue:=False)>
        Protected m_BillingInstallmentNum As Int32
        <DataField("num")>
        <DataMember(Name:="Num", EmitDefaultValue:=False)>
        Protected m_Num As Int32
        <DataField("billingchargescreditstype_id")>
        <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)>
        Protected m_BillingChargesCreditsTypeId As Int32
        ''' <summary>
        ''' A zero Amount is the Decimal default, so it is left out of the message and arrives as 0
        ''' again.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As [Decimal]
        <DataField("addedwith_policyimage_num")>
        <DataMember(Name:="AddedWithPolicyImageNum", EmitDefaultValue:=False)>
        Protected m_AddedWithPolicyImageNum As Int32
        ''' <summary>
        ''' Both dates go through the serialization hooks below. No other field has any
        ''' serialization handling.
        ''' </summary>
        <DataField("roll_date")>
        <DataMember(Name:="RollDate", EmitDefaultValue:=False)>
        Protected m_RollDate As InsDateTime
        <DataField("due_date")>
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
        Protected m_DueDate As InsDateTime

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' PolicyId and RenewalVersion are the two key columns named on the class.
        ''' </summary>
        Public Property PolicyId As Int32
            Get
                Return m_PolicyId
            End Get
            Set(value As Int32)
                ' Each setter passes its DataMember name and the value to the inherited
                ' SetFieldValue. A new property should do the same.
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
        Public Property RenewalVersion As Int32
            Get
                Return m_RenewalVersion
            End Get
            Set(value As Int32)
                SetFieldValue(m_RenewalVersion, value, "RenewalVersion", True)
            End Set
        End Property
        Public Property BillingInstallmentNum As Int32
            Get
                Return m_BillingInstallmentNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingInstallmentNum, value, "BillingInstallmentNum", True)
            End Set
        End Property
        Public Property Num As Int32
            Get
                Return m_Num
            End Get
            Set(value As Int32)
                SetFieldValue(m_Num, value, "Num", True)
            End Set
        End Property
        Public Property BillingChargesCreditsTypeId As Int32
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_BillingChargesCreditsTypeId, value, "BillingChargesCreditsTypeId", True)
            End Set
        End Property
        Public Property Amount As [Decimal]
            Get
                Return m_Amount
            End Get
            Set(value As [Decimal])
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property
        Public Property AddedWithPolicyImageNum As Int32
            Get
                Return m_AddedWithPolicyImageNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_AddedWithPolicyImageNum, value, "AddedWithPolicyImageNum", True)
            End Set
        End Property
        Public Property RollDate As InsDateTime
            Get
                Return m_RollDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RollDate, value, "RollDate", True)
            End Set
        End Property
        ''' <summary>
        ''' DueDate and RollDate are independent, and nothing here requires one to come before the
        ''' other.
        ''' </summary>
        Public Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DueDate, value, "DueDate", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Empty dates are moved to the nothing state just before serialization, so they are
        ''' written as absent rather than as an empty value.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Each date is checked on its own. For example, if RollDate is empty and DueDate is
            ' set, only RollDate is moved to nothing and DueDate is left as it was.
            If m_RollDate.IsEmpty() Then
                m_RollDate.SetToNothing()
            End If
            If m_DueDate.IsEmpty() Then
                m_DueDate.SetToNothing()
            End If
        End Sub
        ''' <summary>
        ''' Puts empty back once the message is written, so the live object again holds empty dates.
        ''' A date that was already nothing before serializing also comes out empty here, so the two
        ''' states are not kept apart.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This runs after the message is written so the live object is not left in the nothing
            ' state. Without it, code reading RollDate after a send would see nothing where it had
            ' seen empty.
            If m_RollDate.IsNothing() Then
                m_RollDate.SetToEmpty()
            End If
            ' There is no matching OnDeserialized hook, so received objects are not turned back to
            ' empty dates the way CommunityMapping restores its strings.
            If m_DueDate.IsNothing() Then
                m_DueDate.SetToEmpty()
            End If
        End Sub

    End Class
End Namespace
