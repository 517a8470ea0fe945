' Defines a renewal roll-on record keyed by coverage code version and agency, holding an effective
' date and a percent increase. It also defines a view subclass that adds read-only caption,
' renewal dates, version and coverage code values. The writable properties hand each new value and
' its property name to the inherited SetFieldValue. Both classes pair serialization callbacks so
' that empty dates, and in the view a blank caption, are written as Nothing and are restored to
' empty values after writing and after reading.
Option Explicit On
Option Infer Off

Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Policy.Agency
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable,
    DataTable("connection_company", "CoverageCodeVersionRenewalRollOn", "", "coveragecodeversion_id"),
     DataFieldMissing("added_date", "pcadded_date", "last_modified_date")>
    Public Class AgencyRenewalRollOn
        Inherits InsTableObject

        ''' <summary>
        ''' The System generated unique identifier for the Coverage Code Version (class_definition_version.classdefinition_version_id)
        ''' </summary>
        <DataField("coveragecodeversion_id"), DataMember(Name:="CoverageCodeVersionId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeVersionId As Integer
        ''' <summary>
        ''' The setter does not assign the field itself. It passes the backing field, the new value
        ''' and the property name to the inherited SetFieldValue, and every writable property in
        ''' this class follows the same pattern.
        ''' </summary>
        Public Property CoverageCodeVersionId As Integer
            Get
                Return m_CoverageCodeVersionId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CoverageCodeVersionId, value, "CoverageCodeVersionId")
            End Set
        End Property

        <DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime
        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property
        <DataField("percent_increase"), DataMember(Name:="PercentIncrease", EmitDefaultValue:=False)>
        Protected m_PercentIncrease As Decimal = 0
        Public Property PercentIncrease As Decimal
            Get
                Return m_PercentIncrease
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_PercentIncrease, value, "PercentIncrease")
            End Set
        End Property

        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AgencyId, value, "AgencyId")
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the fields are written. It must stay paired with OnSerializedMethod, or
        ''' the live object would be left holding Nothing in EffectiveDate after being serialized.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'serializes (outputs) the empty value as nothing
            'check if the value indicates empty
            If (m_EffectiveDate.IsEmpty) Then
                m_EffectiveDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Undoes the switch made in OnSerializingMethod, so callers see the same empty
        ''' EffectiveDate they had before the object was written.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'after serialization, reset the value back to the empty value if nothing
            If (m_EffectiveDate.IsNothing) Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Needed because reading back a record that was written with Nothing leaves the field in
        ''' its Nothing state rather than its empty state.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'if the empty value was serialized as nothing, set it to the empty value
            If (m_EffectiveDate.IsNothing) Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Uses the same table name and key as the base class but has no DataFieldMissing list. Every
    ''' field it adds has a second True argument on DataField and no setter, so code outside this
    ''' class hierarchy can only read these values.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable,
    DataTable("connection_company", "CoverageCodeVersionRenewalRollOn", "", "coveragecodeversion_id")>
    Public Class AgencyRenewalRollOnView
        Inherits AgencyRenewalRollOn

        <DataField("caption", True), DataMember(Name:="Caption", EmitDefaultValue:=False)>
        Protected m_Caption As String
        Public ReadOnly Property Caption As String
            Get
                Return m_Caption
            End Get
        End Property

        ''' <summary>
        ''' The renewal effective and expiration dates get the same empty/Nothing handling as
        ''' EffectiveDate, done by this class's own callbacks.
        ''' </summary>
        <DataField("ren_eff_date", True), DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
        Protected m_RenewalEffectiveDate As InsDateTime
        Public ReadOnly Property RenewalEffectiveDate As InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
        End Property

        <DataField("ren_exp_date", True), DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationDate As InsDateTime
        Public ReadOnly Property RenewalExpirationDate As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
        End Property

        <DataField("version_id", True), DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer
        Public ReadOnly Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
        End Property

        <DataField("coveragecode_id", True), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer
        Public ReadOnly Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeId
            End Get
        End Property

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Covers only the fields this class adds, because m_EffectiveDate is handled by the base
        ''' class callbacks. Any caption that is only whitespace is treated as blank and cleared to
        ''' Nothing.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'serializes (outputs) the empty value as nothing
            If (String.IsNullOrWhiteSpace(m_Caption)) Then m_Caption = Nothing
            If (m_RenewalEffectiveDate.IsEmpty) Then m_RenewalEffectiveDate.SetToNothing()
            If (m_RenewalExpirationDate.IsEmpty) Then m_RenewalExpirationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Restores the fields after writing. For example, a caption of "  " becomes Nothing while
        ''' writing and String.Empty afterwards, and a caption that was Nothing before writing also
        ''' ends up as String.Empty.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'after serialization, reset the value back to the empty value if nothing
            If (m_Caption Is Nothing) Then m_Caption = String.Empty
            If (m_RenewalEffectiveDate.IsNothing) Then m_RenewalEffectiveDate.SetToEmpty()
            If (m_RenewalExpirationDate.IsNothing) Then m_RenewalExpirationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Puts a deserialized view in the same state as one just serialized, with a blank caption
        ''' as String.Empty and the renewal dates empty rather than Nothing.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'if the empty value was serialized as nothing, set it to the empty value
            If (m_Caption Is Nothing) Then m_Caption = String.Empty
            If (m_RenewalEffectiveDate.IsNothing) Then m_RenewalEffectiveDate.SetToEmpty()
            If (m_RenewalExpirationDate.IsNothing) Then m_RenewalExpirationDate.SetToEmpty()
        End Sub

    End Class
End Namespace
