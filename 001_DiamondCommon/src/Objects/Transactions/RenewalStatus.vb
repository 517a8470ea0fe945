' Carries a policy's renewal details as a data contract on InsObject: identifiers, insured name,
' term and renewal dates, current and renewal full-term premiums, and print process and print job
' ids. Properties read their field directly and write through SetFieldValue with the property
' name. Only the two text fields, Policy and InsuredName, take part in the serialization hooks.
' Blank values become Nothing before writing so EmitDefaultValue:=False omits them, and Nothing
' becomes String.Empty after writing and after reading. The numeric and date fields rely on
' EmitDefaultValue:=False alone, so zero and Date.MinValue are simply not written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects.Transactions

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     Serializable()>
    Public Class RenewalStatus
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A PolicyId of 0 is the Integer default and is omitted when serialized. A reader that
        ''' receives no PolicyId gets 0, so a stored 0 cannot be told apart from a missing value.
        ''' </summary>
        <DataField("policy_id"),
         DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        <DataField("agency_id"),
         DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        <DataField("policy"),
         DataMember(Name:="Policy", EmitDefaultValue:=False)>
        Private m_Policy As String = String.Empty
        Public Property Policy As String
            Get
                Return m_Policy
            End Get
            Set(value As String)
                SetFieldValue(m_Policy, value, "Policy", True)
            End Set
        End Property

        <DataField("insured_name"),
         DataMember(Name:="InsuredName", EmitDefaultValue:=False)>
        Private m_InsuredName As String = String.Empty
        Public Property InsuredName As String
            Get
                Return m_InsuredName
            End Get
            Set(value As String)
                SetFieldValue(m_InsuredName, value, "InsuredName", True)
            End Set
        End Property

        <DataField("eff_date"),
         DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As Date
        Public Property EffectiveDate As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(value As Date)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        <DataField("exp_date"),
         DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Private m_ExpirationDate As Date
        Public Property ExpirationDate As Date
            Get
                Return m_ExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        <DataField("renewal_date"),
         DataMember(Name:="RenewalDate", EmitDefaultValue:=False)>
        Private m_RenewalDate As Date
        ''' <summary>
        ''' RenewalDate sits alongside EffectiveDate and ExpirationDate with no check tying them
        ''' together. Any ordering between the three dates must be kept by whoever sets them.
        ''' </summary>
        Public Property RenewalDate As Date
            Get
                Return m_RenewalDate
            End Get
            Set(value As Date)
                SetFieldValue(m_RenewalDate, value, "RenewalDate", True)
            End Set
        End Property

        <DataField("premium_fullterm"),
         DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
        Private m_PremiumFullterm As Decimal
        Public Property PremiumFullterm As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumFullterm, value, "PremiumFullterm", True)
            End Set
        End Property

        <DataField("renewalpremium_fullterm"),
         DataMember(Name:="RenewalPremiumFullterm", EmitDefaultValue:=False)>
        Private m_RenewalPremiumFullterm As Decimal
        Public Property RenewalPremiumFullterm As Decimal
            Get
                Return m_RenewalPremiumFullterm
            End Get
            Set(value As Decimal)
                SetFieldValue(m_RenewalPremiumFullterm, value, "RenewalPremiumFullterm", True)
            End Set
        End Property

        <DataField("printprocess_id"),
         DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)>
        Private m_PrintProcessId As Integer
        Public Property PrintProcessId As Integer
            Get
                Return m_PrintProcessId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrintProcessId, value, "PrintProcessId", True)
            End Set
        End Property

        <DataField("printjob_id"),
         DataMember(Name:="PrintJobId", EmitDefaultValue:=False)>
        Private m_PrintJobId As Integer
        Public Property PrintJobId As Integer
            Get
                Return m_PrintJobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrintJobId, value, "PrintJobId", True)
            End Set
        End Property

        <DataField("activeprintprocess_id"),
         DataMember(Name:="ActivePrintProcessId", EmitDefaultValue:=False)>
        Private m_ActivePrintProcessId As Integer
        Public Property ActivePrintProcessId As Integer
            Get
                Return m_ActivePrintProcessId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ActivePrintProcessId, value, "ActivePrintProcessId", True)
            End Set
        End Property

        'Serialization does not properly handle zero-length strings.
        'So we need to instead use Nothing when possible.
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' For example, an InsuredName of "  " becomes Nothing here and is therefore not
            ' written. The integer, decimal and date members need no such step because their
            ' defaults are already omitted.
            If String.IsNullOrWhiteSpace(m_Policy) Then
                m_Policy = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_InsuredName) Then
                m_InsuredName = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing completes and puts String.Empty back, so the object in memory now
            ' holds "" where it held "  " before. If serialization throws, this step does not run
            ' and the two fields stay Nothing.
            If m_Policy Is Nothing Then
                m_Policy = String.Empty
            End If
            If m_InsuredName Is Nothing Then
                m_InsuredName = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After reading, a Policy or InsuredName that was absent from the input is Nothing.
            ' Each is reset to String.Empty so callers see the same empty value a new instance
            ' starts with.
            If m_Policy Is Nothing Then
                m_Policy = String.Empty
            End If
            If m_InsuredName Is Nothing Then
                m_InsuredName = String.Empty
            End If
        End Sub

    End Class

End Namespace
