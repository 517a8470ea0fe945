' Holds one agency bill commission row for a policy transaction: version numbers, premium
' difference, rate, policy and agency identifiers, four dates and an amount. Each field carries a
' DataField attribute naming its database column and a DataMember attribute naming its
' data-contract member, and each property setter leaves the write to the inherited SetFieldValue.
' The three serialization hooks work around every write and read: blank strings and empty dates
' are turned into Nothing just before writing, put back to empty right after, and set to empty on
' a freshly read object.
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency


    ''' <summary>
    ''' The DataContract namespace is part of the contract, so a reader and a writer must use the
    ''' same value for members to match.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyBillCommission
        Inherits InsPolicyObject

#Region "Version Table fields"

        ''' <summary>
        ''' With EmitDefaultValue:=False an Integer of 0 is left out of the output, and a reader
        ''' that finds no member leaves 0 in place, so 0 and absent look the same.
        ''' </summary>
        <Attributes.DataField("renewal_ver")>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Protected m_RenewalVer As Integer

        <Attributes.DataField("version_id")>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer

#End Region

#Region "Table fields"

        ''' <summary>
        ''' Decimal members follow the same rule: an amount of 0 is not written.
        ''' </summary>
        <Attributes.DataField("premium_diff_chg_written")>
        <DataMember(Name:="DifferenceChangeInWrittenPremium", EmitDefaultValue:=False)>
        Protected m_DifferenceChangeInWrittenPremium As Decimal

        ''' <summary>
        ''' Rate is kept as text, not a number; a blank value is cleared to Nothing by OnSerializing
        ''' before it is written.
        ''' </summary>
        <Attributes.DataField("rate")>
        <DataMember(Name:="Rate", EmitDefaultValue:=False)>
        Protected m_Rate As String

        <Attributes.DataField("display_name")>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Protected m_DisplayName As String

        ''' <summary>
        ''' The column is "policy" while the member and property are PolicyNumber, so renaming one
        ''' side must leave the other attribute string as it is.
        ''' </summary>
        <Attributes.DataField("policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        <Attributes.DataField("billmethod_id")>
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
        Protected m_BillMethodId As Integer

        <Attributes.DataField("policystatuscode_id")>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
        Protected m_PolicyStatusCodeId As Integer

        <Attributes.DataField("transtype_id")>
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
        Protected m_TransTypeId As Integer

        <Attributes.DataField("current_payplan_id")>
        <DataMember(Name:="CurrentPayPlanId", EmitDefaultValue:=False)>
        Protected m_CurrentPayPlanId As Integer

        <Attributes.DataField("policyterm_id")>
        <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)>
        Protected m_PolicyTermId As Integer

        <Attributes.DataField("companystatelob_id")>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        <Attributes.DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        <Attributes.DataField("agencyproducer_id")>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Protected m_AgencyProducerId As Integer

        ''' <summary>
        ''' These InsDateTime fields are checked with IsEmpty and IsNothing in the serialization
        ''' hooks rather than compared with a value.
        ''' </summary>
        <Attributes.DataField("accounting_date")>
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)>
        Protected m_AccountingDate As InsDateTime

        <Attributes.DataField("eff_date")>
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)>
        Protected m_EffDate As InsDateTime

        <Attributes.DataField("exp_date")>
        <DataMember(Name:="ExpDate", EmitDefaultValue:=False)>
        Protected m_ExpDate As InsDateTime

        <Attributes.DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        <Attributes.DataField("agencyactivitytype_id")>
        <DataMember(Name:="AgencyActivityTypeId", EmitDefaultValue:=False)>
        Protected m_AgencyActivityTypeId As Integer

        <Attributes.DataField("trans_date")>
        <DataMember(Name:="TransDate", EmitDefaultValue:=False)>
        Protected m_TransDate As InsDateTime
#End Region

#Region "Constructor"

        ''' <summary>
        ''' The string fields have no initializer, so on a new instance they stay Nothing until a
        ''' setter runs, while the hooks below keep them at String.Empty after any serialization.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

#Region "Table Properties"

        ''' <summary>
        ''' The getter returns the backing field and the setter never assigns it, handing the field,
        ''' value, property name and True to SetFieldValue; every property below follows this
        ''' pattern.
        ''' </summary>
        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RenewalVer, Value, "RenewalVer", True)
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_VersionId, Value, "VersionId", True)
            End Set
        End Property


        ''' <summary>
        ''' The name string passed to SetFieldValue is the property name, not the column name
        ''' premium_diff_chg_written.
        ''' </summary>
        Public Property DifferenceChangeInWrittenPremium() As Decimal
            Get
                Return m_DifferenceChangeInWrittenPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_DifferenceChangeInWrittenPremium, Value, "DifferenceChangeInWrittenPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts Nothing or whitespace as given; the value is only normalized around
        ''' serialization.
        ''' </summary>
        Public Property Rate() As String
            Get
                Return m_Rate
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Rate, Value, "Rate", True)
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DisplayName, Value, "DisplayName", True)
            End Set
        End Property

        ''' <summary>
        ''' The column mapped here is "policy", so queries and attribute lookups use that name
        ''' rather than PolicyNumber.
        ''' </summary>
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_BillMethodId, Value, "BillMethodId", True)
            End Set
        End Property

        Public Property PolicyStatusCodeId() As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyStatusCodeId, Value, "PolicyStatusCodeId", True)
            End Set
        End Property

        Public Property TransTypeId() As Integer
            Get
                Return m_TransTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_TransTypeId, Value, "TransTypeId", True)
            End Set
        End Property

        Public Property CurrentPayPlanId() As Integer
            Get
                Return m_CurrentPayPlanId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CurrentPayPlanId, Value, "CurrentPayPlanId", True)
            End Set
        End Property

        Public Property PolicyTermId() As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyTermId, Value, "PolicyTermId", True)
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompanyStateLobId, Value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        Public Property AgencyProducerId() As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyProducerId, Value, "AgencyProducerId", True)
            End Set
        End Property

        ''' <summary>
        ''' InsDateTime values pass through SetFieldValue like the scalar fields; emptiness is
        ''' handled only in the hooks below.
        ''' </summary>
        Public Property AccountingDate() As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_AccountingDate, Value, "AccountingDate", True)
            End Set
        End Property

        Public Property EffDate() As InsDateTime
            Get
                Return m_EffDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_EffDate, Value, "EffDate", True)
            End Set
        End Property

        Public Property ExpDate() As InsDateTime
            Get
                Return m_ExpDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_ExpDate, Value, "ExpDate", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Amount, Value, "Amount", True)
            End Set
        End Property

        Public Property AgencyActivityTypeId() As Integer
            Get
                Return m_AgencyActivityTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyActivityTypeId, Value, "AgencyActivityTypeId", True)
            End Set
        End Property

        Public Property TransDate() As InsDateTime
            Get
                Return m_TransDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_TransDate, Value, "TransDate", True)
            End Set
        End Property

#End Region

#Region "Serialization Event Handlers"

        ''' <summary>
        ''' Runs before the object is written. For example, a Rate of three spaces becomes Nothing
        ''' and is omitted, and OnSerialized then sets it to String.Empty, so a whitespace-only
        ''' value does not survive a serialization call.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' to reduce the size of the serialized object
            ' make sure serialized string and Boolean 
            ' fields are set to Nothing if they have the db default
            ' Nothing
            If String.IsNullOrWhiteSpace(m_Rate) Then
                m_Rate = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DisplayName) Then
                m_DisplayName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If

            ' Each date is tested with IsEmpty and cleared with SetToNothing, which pairs with the
            ' IsNothing and SetToEmpty checks in the two hooks that follow.
            If m_AccountingDate.IsEmpty Then
                m_AccountingDate.SetToNothing()
            End If
            If m_EffDate.IsEmpty Then
                m_EffDate.SetToNothing()
            End If
            If m_ExpDate.IsEmpty Then
                m_ExpDate.SetToNothing()
            End If
            If m_TransDate.IsEmpty Then
                m_TransDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Runs after the write and returns the Nothing fields to empty. A string that was Nothing
        ''' before writing, such as one on a new instance never set, also ends up as String.Empty,
        ''' so serializing changes the in-memory state.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_Rate Is Nothing Then
                m_Rate = String.Empty
            End If

            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            ' Dates cleared by OnSerializing are restored here by SetToEmpty so callers see the
            ' same emptiness as before the write.
            If m_AccountingDate.IsNothing Then
                m_AccountingDate.SetToEmpty()
            End If
            If m_EffDate.IsNothing Then
                m_EffDate.SetToEmpty()
            End If
            If m_ExpDate.IsNothing Then
                m_ExpDate.SetToEmpty()
            End If
            If m_TransDate.IsNothing Then
                m_TransDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Members that were omitted come back as Nothing. This hook gives them the same empty
        ''' values OnSerialized leaves behind. All three hooks cover the same three strings and four
        ''' dates, so a new string or date field must be added to each.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_Rate Is Nothing Then
                m_Rate = String.Empty
            End If

            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_AccountingDate.IsNothing Then
                m_AccountingDate.SetToEmpty()
            End If
            If m_EffDate.IsNothing Then
                m_EffDate.SetToEmpty()
            End If
            If m_ExpDate.IsNothing Then
                m_ExpDate.SetToEmpty()
            End If
            If m_TransDate.IsNothing Then
                m_TransDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class
End Namespace
