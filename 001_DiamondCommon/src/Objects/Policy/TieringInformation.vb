' Maps one row of the TieringInfo table to a data-contract object that holds an overall tier level
' and factor, plus a tier level and factor for each of several coverages. The class DataTable
' attribute gives the row's key as policy_id, policyimage_num and tieringinfo_num. Each protected
' field has a DataField attribute that names its column and a DataMember attribute that names its
' serialized member. Each public property returns its field directly and writes through the
' inherited SetFieldValue. Every DataMember sets EmitDefaultValue to False, so zero, False and
' Nothing values are not written. Three serialization callbacks let a blank PriorBiLimits be left
' out of the stream while the live object keeps String.Empty.
Option Compare Binary
Option Explicit On
Option Strict On

Imports Diamond.Common.Attributes


Namespace Objects.Policy

    ''' <summary>
    ''' The TieringInformation object.
    ''' </summary>
    <Serializable(), _
    System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "TieringInfo", "", New String() {"policy_id", "policyimage_num", "tieringinfo_num"})> _
    Public Class TieringInformation
        Inherits InsPolicyDetailTableObject

#Region "Declarations"
        ''' <summary>
        ''' The tieringinfo_num column.
        ''' </summary>
        <DataField("tieringinfo_num"), System.Runtime.Serialization.DataMember([Name]:="TieringInformationNum", EmitDefaultValue:=False)> _
        Protected m_TieringInformationNum As Integer
        ''' <summary>
        ''' The tierlevel_id column.
        ''' </summary>
        <DataField("tierlevel_id"), System.Runtime.Serialization.DataMember([Name]:="TierLevelId", EmitDefaultValue:=False)> _
        Protected m_TierLevelId As Integer
        ''' <summary>
        ''' The factor column.
        ''' </summary>
        <DataField("factor"), System.Runtime.Serialization.DataMember([Name]:="Factor", EmitDefaultValue:=False)> _
        Protected m_Factor As Decimal
        ''' <summary>
        ''' The prior_bi_limits column.
        ''' </summary>
        <DataField("prior_bi_limits"), System.Runtime.Serialization.DataMember([Name]:="PriorBiLimits", EmitDefaultValue:=False)> _
        Protected m_PriorBiLimits As String = String.Empty
        ''' <summary>
        ''' The number_claims_over_threshold column.
        ''' </summary>
        <DataField("number_claims_over_threshold"), System.Runtime.Serialization.DataMember([Name]:="NumberOfClaimsOverThreshold", EmitDefaultValue:=False)> _
        Protected m_NumberOfClaimsOverThreshold As Integer
        ''' <summary>
        ''' The tieroverride column.
        ''' </summary>
        <DataField("tieroverride"), System.Runtime.Serialization.DataMember([Name]:="TierOverride", EmitDefaultValue:=False)> _
        Protected m_TierOverride As Boolean
        ''' <summary>
        ''' The underwriting_exception column.
        ''' </summary>
        <DataField("underwriting_exception"), System.Runtime.Serialization.DataMember([Name]:="UnderwritingException", EmitDefaultValue:=False)> _
        Protected m_UnderwritingException As Boolean
        ''' <summary>
        ''' The tieradjustmenttype_id column.
        ''' </summary>
        <DataField("tieradjustmenttype_id"), System.Runtime.Serialization.DataMember([Name]:="TierAdjustmentTypeId", EmitDefaultValue:=False)> _
        Protected m_TierAdjustmentTypeId As Integer
        ''' <summary>
        ''' The manualtierreason_id column.
        ''' </summary>
        <DataField("manualtierreason_id"), System.Runtime.Serialization.DataMember([Name]:="ManualTierReasonId", EmitDefaultValue:=False)> _
        Protected m_ManualTierReasonId As Integer
        ''' <summary>
        ''' The unit_num column.
        ''' </summary>
        <DataField("unit_num"), System.Runtime.Serialization.DataMember([Name]:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As Integer
        ''' <summary>
        ''' The rated_tier column.
        ''' </summary>
        <DataField("rated_tier"), System.Runtime.Serialization.DataMember([Name]:="RatedTier", EmitDefaultValue:=False)> _
        Protected m_RatedTier As Integer
        ''' <summary>
        ''' The rescore_at_renewal column.
        ''' </summary>
        <DataField("rescore_at_renewal"), System.Runtime.Serialization.DataMember([Name]:="ReScoreAtRenewal", EmitDefaultValue:=False)> _
        Protected m_ReScoreAtRenewal As Boolean
        ''' <summary>
        ''' The creditscore_num column.
        ''' </summary>
        <DataField("creditscore_num"), System.Runtime.Serialization.DataMember([Name]:="creditscore_num", EmitDefaultValue:=False)> _
        Protected m_CreditScoreNum As Integer
        ''' <summary>
        ''' The liability_um_uim_tierlevel_id column.
        ''' </summary>
        <DataField("liability_um_uim_tierlevel_id"), System.Runtime.Serialization.DataMember([Name]:="liability_um_uim_tierlevel_id", EmitDefaultValue:=False)> _
        Protected m_LiabilityUMUIMTierLevelId As Integer
        ''' <summary>
        ''' The liability_um_uim_factor column.
        ''' </summary>
        <DataField("liability_um_uim_factor"), System.Runtime.Serialization.DataMember([Name]:="liability_um_uim_factor", EmitDefaultValue:=False)> _
        Protected m_LiabilityUMUIMFactor As Decimal
        ''' <summary>
        ''' The medpay_pip_tierlevel_id column.
        ''' </summary>
        <DataField("medpay_pip_tierlevel_id"), System.Runtime.Serialization.DataMember([Name]:="medpay_pip_tierlevel_id", EmitDefaultValue:=False)> _
        Protected m_MedPayPIPTierLevelId As Integer
        ''' <summary>
        ''' The medpay_pip_factor column.
        ''' </summary>
        <DataField("medpay_pip_factor"), System.Runtime.Serialization.DataMember([Name]:="medpay_pip_factor", EmitDefaultValue:=False)> _
        Protected m_MedPayPIPFactor As Decimal
        ''' <summary>
        ''' The other_than_collision_tierlevel_id column.
        ''' </summary>
        <DataField("other_than_collision_tierlevel_id"), System.Runtime.Serialization.DataMember([Name]:="other_than_collision_tierlevel_id", EmitDefaultValue:=False)> _
        Protected m_OtherThanCollisionTierLevelId As Integer
        ''' <summary>
        ''' The other_than_collision_factor column.
        ''' </summary>
        <DataField("other_than_collision_factor"), System.Runtime.Serialization.DataMember([Name]:="other_than_collision_factor", EmitDefaultValue:=False)> _
        Protected m_OtherThanCollisionFactor As Decimal
        ''' <summary>
        ''' The collision_tierlevel_id column.
        ''' </summary>
        <DataField("collision_tierlevel_id"), System.Runtime.Serialization.DataMember([Name]:="collision_tierlevel_id", EmitDefaultValue:=False)> _
        Protected m_CollisionTierLevelId As Integer
        ''' <summary>
        ''' The collision_factor column.
        ''' </summary>
        <DataField("collision_factor"), System.Runtime.Serialization.DataMember([Name]:="collision_factor", EmitDefaultValue:=False)> _
        Protected m_CollisionFactor As Decimal
        ''' <summary>
        ''' The um_uim_tierlevel_id column.
        ''' </summary>
        <DataField("um_uim_tierlevel_id"), System.Runtime.Serialization.DataMember([Name]:="um_uim_tierlevel_id", EmitDefaultValue:=False)> _
        Protected m_UMUIMTierLevelId As Integer
        ''' <summary>
        ''' The um_uim_factor column.
        ''' </summary>
        <DataField("um_uim_factor"), System.Runtime.Serialization.DataMember([Name]:="um_uim_factor", EmitDefaultValue:=False)> _
        Protected m_UMUIMFactor As Decimal
        ''' <summary>
        ''' The property_tierlevel_id column.
        ''' </summary>
        <DataField("property_tierlevel_id"), System.Runtime.Serialization.DataMember([Name]:="property_tierlevel_id", EmitDefaultValue:=False)> _
        Protected m_PropertyTierLevelId As Integer
        ''' <summary>
        ''' The property_factor column.
        ''' </summary>
        <DataField("property_factor"), System.Runtime.Serialization.DataMember([Name]:="property_factor", EmitDefaultValue:=False)> _
        Protected m_PropertyFactor As Decimal
        ''' <summary>
        ''' The pip_tierlevel_id column.
        ''' </summary>
        <DataField("pip_tierlevel_id"), System.Runtime.Serialization.DataMember([Name]:="pip_tierlevel_id", EmitDefaultValue:=False)> _
        Protected m_PIPTierLevelId As Integer
        ''' <summary>
        ''' The pip_factor column.
        ''' </summary>
        <DataField("pip_factor"), System.Runtime.Serialization.DataMember([Name]:="pip_factor", EmitDefaultValue:=False)> _
        Protected m_PIPFactor As Decimal
        ''' <summary>
        ''' The tiertranrequest column.
        ''' </summary>
        <DataField("tiertranrequest"), System.Runtime.Serialization.DataMember([Name]:="TierTranRequest", EmitDefaultValue:=False)> _
        Protected m_TierTranRequest As Integer
#End Region

        ''' <summary>
        ''' The tieringinfo_num column.
        ''' </summary>
        Public Property TieringInformationNum() As Integer
            Get
                ' Part of the row key, together with policy_id and policyimage_num. Because
                ' EmitDefaultValue is False, a value of zero is not written, and a stream without
                ' this member leaves the field at zero.
                Return m_TieringInformationNum
            End Get
            Set(ByVal value As Integer)
                ' Each setter in this class passes SetFieldValue the backing field, the new value,
                ' a string equal to its own property name (not the column or member name) and
                ' True. Keep the literal in step if the property is renamed.
                Me.SetFieldValue(m_TieringInformationNum, value, "TieringInformationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The tierlevel_id column.
        ''' </summary>
        Public Property TierLevelId() As Integer
            Get
                ' This is the overall tier level id. The coverage pairs further down each carry
                ' their own tier level id next to it, and nothing in this class derives one from
                ' another.
                Return m_TierLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_TierLevelId, value, "TierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The factor column.
        ''' </summary>
        Public Property Factor() As Decimal
            Get
                ' A factor of exactly zero equals the Decimal default and is omitted when written.
                ' After a round trip, a zero factor and an absent factor cannot be told apart.
                Return m_Factor
            End Get
            Set(ByVal value As Decimal)
                ' Decimal keeps the factor's digits exactly, so a value such as 1.05 stays 1.05
                ' and does not become a binary approximation.
                Me.SetFieldValue(m_Factor, value, "Factor", True)
            End Set
        End Property

        ''' <summary>
        ''' The prior_bi_limits column.
        ''' </summary>
        Public Property PriorBiLimits() As String
            Get
                ' This normally returns String.Empty rather than Nothing, because of the field
                ' initializer and the callbacks at the end of the class. Only while a write is
                ' under way, between OnSerializingMethod and OnSerializedMethod, can a blank value
                ' read back as Nothing.
                Return m_PriorBiLimits
            End Get
            Set(ByVal value As String)
                ' The setter passes the value on unchanged, so Nothing or whitespace is not
                ' normalized here. The callbacks handle blanks only around serialization.
                Me.SetFieldValue(m_PriorBiLimits, value, "PriorBiLimits", True)
            End Set
        End Property

        ''' <summary>
        ''' The number_claims_over_threshold column.
        ''' </summary>
        Public Property NumberOfClaimsOverThreshold() As Integer
            Get
                ' A count of zero is not emitted, so a reader that finds no member for it takes
                ' the count as zero.
                Return m_NumberOfClaimsOverThreshold
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_NumberOfClaimsOverThreshold, value, "NumberOfClaimsOverThreshold", True)
            End Set
        End Property

        ''' <summary>
        ''' The tieroverride column.
        ''' </summary>
        Public Property TierOverride() As Boolean
            Get
                ' False is the Boolean default, so only a True override is written to the stream.
                ' A missing member deserializes as False.
                Return m_TierOverride
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_TierOverride, value, "TierOverride", True)
            End Set
        End Property

        ''' <summary>
        ''' The underwriting_exception column.
        ''' </summary>
        Public Property UnderwritingException() As Boolean
            Get
                ' Like TierOverride, only a True value is emitted, and an absent member reads back
                ' as False.
                Return m_UnderwritingException
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_UnderwritingException, value, "UnderwritingException", True)
            End Set
        End Property

        ''' <summary>
        ''' The tieradjustmenttype_id column.
        ''' </summary>
        Public Property TierAdjustmentTypeId() As Integer
            Get
                ' Zero is the only id value left out of the stream, so zero is also what an unset
                ' id turns into after a round trip.
                Return m_TierAdjustmentTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_TierAdjustmentTypeId, value, "TierAdjustmentTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The manualtierreason_id column.
        ''' </summary>
        Public Property ManualTierReasonId() As Integer
            Get
                ' Zero is the only value omitted when written, and it reads back as zero.
                Return m_ManualTierReasonId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ManualTierReasonId, value, "ManualTierReasonId", True)
            End Set
        End Property

        ''' <summary>
        ''' The unit_num column.
        ''' </summary>
        Public Property UnitNum() As Integer
            Get
                ' This is stored as a plain Integer, and no code here checks its range or relates
                ' it to the key fields.
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The rated_tier column.
        ''' </summary>
        Public Property RatedTier() As Integer
            Get
                ' This is a separate column from TierLevelId. Setting one does not change the
                ' other.
                Return m_RatedTier
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_RatedTier, value, "RatedTier", True)
            End Set
        End Property

        ''' <summary>
        ''' The rescore_at_renewal column.
        ''' </summary>
        Public Property ReScoreAtRenewal() As Boolean
            Get
                ' Only a True value is written, so an object that never had this set reads back as
                ' False.
                Return m_ReScoreAtRenewal
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_ReScoreAtRenewal, value, "ReScoreAtRenewal", True)
            End Set
        End Property

        ''' <summary>
        ''' The creditscore_num column.
        ''' </summary>
        Public Property CreditScoreNum() As Integer
            Get
                ' This member is serialized as creditscore_num, in column style rather than the
                ' Pascal-case names used above. Data-contract readers match members by that name,
                ' so changing the DataMember Name changes the contract.
                Return m_CreditScoreNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_CreditScoreNum, value, "CreditScoreNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The liability_um_uim_tierlevel_id column.
        ''' </summary>
        Public Property LiabilityUMUIMTierLevelId() As Integer
            Get
                ' From here through PIPFactor the members come in coverage pairs of a tier level
                ' id and a factor. Each is serialized under its column name in snake case, not
                ' under its property name.
                Return m_LiabilityUMUIMTierLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_LiabilityUMUIMTierLevelId, value, "LiabilityUMUIMTierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The liability_um_uim_factor column.
        ''' </summary>
        Public Property LiabilityUMUIMFactor() As Decimal
            Get
                ' A zero factor for this coverage is not written, just like the overall Factor.
                Return m_LiabilityUMUIMFactor
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_LiabilityUMUIMFactor, value, "LiabilityUMUIMFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' The medpay_pip_tierlevel_id column.
        ''' </summary>
        Public Property MedPayPIPTierLevelId() As Integer
            Get
                ' The medical payments / PIP pair follows the same id-and-factor pattern as the
                ' liability pair above.
                Return m_MedPayPIPTierLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_MedPayPIPTierLevelId, value, "MedPayPIPTierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The medpay_pip_factor column.
        ''' </summary>
        Public Property MedPayPIPFactor() As Decimal
            Get
                Return m_MedPayPIPFactor
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_MedPayPIPFactor, value, "MedPayPIPFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' The other_than_collision_tierlevel_id column.
        ''' </summary>
        Public Property OtherThanCollisionTierLevelId() As Integer
            Get
                ' The other-than-collision pair is kept separately from the collision pair below.
                ' The two are never combined here.
                Return m_OtherThanCollisionTierLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_OtherThanCollisionTierLevelId, value, "OtherThanCollisionTierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The other_than_collision_factor column.
        ''' </summary>
        Public Property OtherThanCollisionFactor() As Decimal
            Get
                Return m_OtherThanCollisionFactor
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_OtherThanCollisionFactor, value, "OtherThanCollisionFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' The collision_tierlevel_id column.
        ''' </summary>
        Public Property CollisionTierLevelId() As Integer
            Get
                Return m_CollisionTierLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_CollisionTierLevelId, value, "CollisionTierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The collision_factor column.
        ''' </summary>
        Public Property CollisionFactor() As Decimal
            Get
                ' The collision factor is independent of the overall Factor. No code in this class
                ' multiplies or copies one into the other.
                Return m_CollisionFactor
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_CollisionFactor, value, "CollisionFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' The um_uim_tierlevel_id column.
        ''' </summary>
        Public Property UMUIMTierLevelId() As Integer
            Get
                Return m_UMUIMTierLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_UMUIMTierLevelId, value, "UMUIMTierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The um_uim_factor column.
        ''' </summary>
        Public Property UMUIMFactor() As Decimal
            Get
                ' Serialized as um_uim_factor; this pair is distinct from the liability_um_uim
                ' pair earlier in the class.
                Return m_UMUIMFactor
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_UMUIMFactor, value, "UMUIMFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' The property_tierlevel_id column.
        ''' </summary>
        Public Property PropertyTierLevelId() As Integer
            Get
                Return m_PropertyTierLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PropertyTierLevelId, value, "PropertyTierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The property_factor column.
        ''' </summary>
        Public Property PropertyFactor() As Decimal
            Get
                ' The property coverage pair follows the same pattern. A zero id or a zero factor
                ' is omitted on write.
                Return m_PropertyFactor
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_PropertyFactor, value, "PropertyFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' The pip_tierlevel_id column.
        ''' </summary>
        Public Property PIPTierLevelId() As Integer
            Get
                Return m_PIPTierLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PIPTierLevelId, value, "PIPTierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The pip_factor column.
        ''' </summary>
        Public Property PIPFactor() As Decimal
            Get
                ' This is the last coverage pair, and it is serialized as pip_tierlevel_id and
                ' pip_factor. It is separate from the MedPayPIP pair.
                Return m_PIPFactor
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_PIPFactor, value, "PIPFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' The tiertranrequest column.
        ''' </summary>
        Public Property TierTranRequest() As Integer
            Get
                ' Serialized as TierTranRequest in Pascal case, unlike the coverage pairs just
                ' above it. A zero value is not written.
                Return m_TierTranRequest
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_TierTranRequest, value, "TierTranRequest", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before this object is written, because of the OnSerializing attribute. A
        ''' PriorBiLimits that is empty or only whitespace becomes Nothing, which is the String
        ''' default. With EmitDefaultValue False, the member is then left out instead of being
        ''' written as a blank string.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' IsNullOrWhiteSpace also matches whitespace: "   " becomes Nothing here.
            ' OnSerializedMethod later restores String.Empty, not the original spaces, so a
            ' whitespace-only value does not survive serialization on either side.
            If String.IsNullOrWhiteSpace(m_PriorBiLimits) Then
                ' This writes the field directly and bypasses SetFieldValue, so the temporary
                ' change does not go through the setter.
                m_PriorBiLimits = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after the write finishes. It undoes the Nothing set by OnSerializingMethod so the
        ''' live object returns to String.Empty. These two callbacks must stay paired, or the object
        ''' would keep Nothing after being serialized.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Only Nothing is checked here. A non-blank value was never altered and is left as it
            ' is.
            If m_PriorBiLimits Is Nothing Then
                m_PriorBiLimits = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Runs after this object is read. The serializer does not run field initializers, so when
        ''' prior_bi_limits was absent from the stream the field arrives as Nothing. This step puts
        ''' it back to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' As a result, code that reads PriorBiLimits after deserialization sees String.Empty
            ' whether the member was absent or blank when written.
            If m_PriorBiLimits Is Nothing Then
                m_PriorBiLimits = String.Empty
            End If

        End Sub

    End Class

End Namespace
