Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Premiums, incurred losses and loss ratios of one policy for the period StartDate to EndDate.
    ''' The last three DataTable arguments repeat the DataField names of PolicyId, RenewalVersion
    ''' and LossRatioTypeId. Renaming one of those columns means changing it in both places.
    ''' </summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
        DataTable("Connection_Company", "LossRatio", "", "policy_id", "renewal_ver", "lossratiotype_id")> _
    Public Class LossRatio
        Inherits InsTableObject

        ''' <summary>
        ''' Only the base constructor runs here, so every field starts at its type default: 0 for
        ''' numbers, Nothing for strings and Date.MinValue for dates. DataContractSerializer does
        ''' not call constructors when it deserializes, so setup added here would not run for
        ''' objects received over the wire.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#Region "LossRatio properties "
        ''' <summary>
        ''' The DataMember Name, not the field name, sets the wire name. m_PolicyId can be renamed
        ''' without changing the contract, but changing Name breaks existing clients. The fields are
        ''' Protected, so a derived class can assign them directly and bypass the property setters.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer
        <DataField("renewal_ver"), DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> _
        Protected m_RenewalVersion As Integer
        ''' <summary>
        ''' Unlike RenewalVersion, this column is not among the trailing arguments of the class's
        ''' DataTable attribute.
        ''' </summary>
        <DataField("for_renewal_version"), DataMember(Name:="ForRenewalVersion", EmitDefaultValue:=False)> _
        Protected m_ForRenewalVersion As Integer
        <DataField("lossratiotype_id"), DataMember(Name:="LossRatioTypeId", EmitDefaultValue:=False)> _
        Protected m_LossRatioTypeId As Integer
        ''' <summary>
        ''' The True second argument of DataField appears only here and on login_name. Both are
        ''' description strings that sit beside an Integer id (LossRatioTypeId and UsersId).
        ''' </summary>
        <DataField("lossratiotypedscr", True), DataMember(Name:="LossRatioTypeDescription", EmitDefaultValue:=False)> _
        Protected m_LossRatioTypeDescription As String
        ''' <summary>
        ''' Nothing here checks that EndDate follows StartDate. An unset date is Date.MinValue and
        ''' is not sent.
        ''' </summary>
        <DataField("start_date"), DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Protected m_StartDate As Date
        <DataField("end_date"), DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Protected m_EndDate As Date
        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero premium, loss or ratio is not sent and arrives as
        ''' 0. A missing value and a true zero therefore look the same to the receiver.
        ''' </summary>
        <DataField("earned_premium"), DataMember(Name:="EarnedPremium", EmitDefaultValue:=False)> _
        Protected m_EarnedPremium As Decimal
        <DataField("written_premium"), DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)> _
        Protected m_WrittenPremium As Decimal
        ''' <summary>
        ''' The column and contract names are worded differently here (gross_incurred_loss against
        ''' GrossLossIncurred), so search for both when tracing this value between database and
        ''' wire.
        ''' </summary>
        <DataField("gross_incurred_loss"), DataMember(Name:="GrossLossIncurred", EmitDefaultValue:=False)> _
        Protected m_GrossLossIncurred As Decimal
        ''' <summary>
        ''' The four ratios are stored values, and nothing in this class computes them. Setting a
        ''' premium or an incurred loss leaves them unchanged, so the caller must keep them
        ''' consistent.
        ''' </summary>
        <DataField("gross_loss_ratio"), DataMember(Name:="GrossEarnedLossRatio", EmitDefaultValue:=False)> _
        Protected m_GrossEarnedLossRatio As Decimal
        ''' <summary>
        ''' The written ratios carry "written" in their column names, while the earned ratios map to
        ''' gross_loss_ratio and net_loss_ratio with no qualifier. A column without a qualifier is
        ''' the earned one.
        ''' </summary>
        <DataField("gross_written_loss_ratio"), DataMember(Name:="GrossWrittenLossRatio", EmitDefaultValue:=False)> _
        Protected m_GrossWrittenLossRatio As Decimal
        <DataField("net_incurred_loss"), DataMember(Name:="NetLossIncurred", EmitDefaultValue:=False)> _
        Protected m_NetLossIncurred As Decimal
        <DataField("net_loss_ratio"), DataMember(Name:="NetEarnedLossRatio", EmitDefaultValue:=False)> _
        Protected m_NetEarnedLossRatio As Decimal
        <DataField("net_written_loss_ratio"), DataMember(Name:="NetWrittenLossRatio", EmitDefaultValue:=False)> _
        Protected m_NetWrittenLossRatio As Decimal
        ''' <summary>
        ''' UsersId and UsersLoginName are stored separately, so setting the id does not refresh the
        ''' login name or check it against the name.
        ''' </summary>
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer
        <DataField("login_name", True), DataMember(Name:="UsersLoginName", EmitDefaultValue:=False)> _
        Protected m_UsersLoginName As String
        ''' <summary>
        ''' Nothing in this class relates LinkedPolicyId to PolicyId. It may equal PolicyId, be 0,
        ''' or name any other value.
        ''' </summary>
        <DataField("linked_policy_id"), DataMember(Name:="LinkedPolicyId", EmitDefaultValue:=False)> _
        Protected m_LinkedPolicyId As Integer
#End Region

#Region "LOSSRATIO Properties "
        ''' <summary>
        ''' PolicyId and LinkedPolicyId are the only Overridable properties, so a derived class may
        ''' change how they are read or stored.
        ''' </summary>
        Public Overridable Property PolicyId() As Integer
            Get
                ' The getter reads the field directly, so a value written straight into the
                ' Protected field is returned even though SetFieldValue never saw it.
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' Every setter passes its own property name to SetFieldValue; keep that string in
                ' step if a property is renamed.
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        ''' <summary>
        ''' RenewalVersion is one of the three columns named again in the class's DataTable
        ''' attribute, together with PolicyId and LossRatioTypeId.
        ''' </summary>
        Public Property RenewalVersion() As Integer
            Get
                Return m_RenewalVersion
            End Get
            Set(value As Integer)
                ' Setting the same value again still goes through SetFieldValue. Whether that
                ' counts as a change is decided in the base class, not here.
                SetFieldValue(Of Integer)(m_RenewalVersion, value, "RenewalVersion")
            End Set
        End Property

        Public Property ForRenewalVersion() As Integer
            Get
                Return m_ForRenewalVersion
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ForRenewalVersion, value, "ForRenewalVersion")
            End Set
        End Property

        Public Property LossRatioTypeId() As Integer
            Get
                Return m_LossRatioTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_LossRatioTypeId, value, "LossRatioTypeId")
            End Set
        End Property

        ''' <summary>
        ''' The setter passes Nothing or any string through as given. No trimming, length check or
        ''' lookup against LossRatioTypeId happens in this class.
        ''' </summary>
        Public Property LossRatioTypeDescription() As String
            Get
                Return m_LossRatioTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LossRatioTypeDescription, value, "LossRatioTypeDescription")
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_StartDate, value, "StartDate")
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                ' Neither date setter reads the other field, so StartDate and EndDate can be set
                ' in either order. A pair with EndDate earlier than StartDate is accepted as
                ' given.
                SetFieldValue(Of Date)(m_EndDate, value, "EndDate")
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps exact base-10 values, so amounts such as 1000.10 and ratios such as 0.65
        ''' are stored without binary floating-point rounding.
        ''' </summary>
        Public Property EarnedPremium() As Decimal
            Get
                Return m_EarnedPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_EarnedPremium, value, "EarnedPremium")
            End Set
        End Property

        Public Property WrittenPremium() As Decimal
            Get
                Return m_WrittenPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_WrittenPremium, value, "WrittenPremium")
            End Set
        End Property
       
        Public Property GrossLossIncurred() As Decimal
            Get
                Return m_GrossLossIncurred
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_GrossLossIncurred, value, "GrossLossIncurred")
            End Set
        End Property

        ''' <summary>
        ''' The getter returns whatever was last set or loaded. A caller that wants this value to
        ''' match the current premium and loss figures must compute it and set it.
        ''' </summary>
        Public Property GrossEarnedLossRatio() As Decimal
            Get
                Return m_GrossEarnedLossRatio
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_GrossEarnedLossRatio, value, "GrossEarnedLossRatio")
            End Set
        End Property

        Public Property GrossWrittenLossRatio() As Decimal
            Get
                Return m_GrossWrittenLossRatio
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_GrossWrittenLossRatio, value, "GrossWrittenLossRatio")
            End Set
        End Property

        Public Property NetLossIncurred() As Decimal
            Get
                Return m_NetLossIncurred
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_NetLossIncurred, value, "NetLossIncurred")
            End Set
        End Property

        Public Property NetEarnedLossRatio() As Decimal
            Get
                Return m_NetEarnedLossRatio
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_NetEarnedLossRatio, value, "NetEarnedLossRatio")
            End Set
        End Property

        Public Property NetWrittenLossRatio() As Decimal
            Get
                Return m_NetWrittenLossRatio
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_NetWrittenLossRatio, value, "NetWrittenLossRatio")
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property UsersLoginName() As String
            Get
                Return m_UsersLoginName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_UsersLoginName, value, "UsersLoginName")
            End Set
        End Property

        Public Overridable Property LinkedPolicyId() As Integer
            Get
                Return m_LinkedPolicyId
            End Get
            Set(value As Integer)
                ' This setter goes through the same SetFieldValue path as PolicyId. An override
                ' that does not call MyBase.LinkedPolicyId bypasses that path for this field.
                SetFieldValue(Of Integer)(m_LinkedPolicyId, value, "LinkedPolicyId")
            End Set
        End Property
#End Region

#Region "LOSSRATIO OnSerializing/OnSerialized/OnDeserialized"
        ''' <summary>
        ''' These hooks are empty. LossRatioTypeDescription and UsersLoginName therefore stay
        ''' Nothing after deserialization when they were not sent.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        ''' <summary>
        ''' The serializer runs this after the object has been written. Because the body and the
        ''' OnSerializing hook are both empty, no field is adjusted before or after serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        ''' <summary>
        ''' The serializer calls this after every member present in the payload has been assigned,
        ''' so it sees the whole deserialized object. Friend access does not stop the serializer
        ''' from invoking methods that carry these attributes.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
#End Region

    End Class
End Namespace
