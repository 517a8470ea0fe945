' Holds one configuration record keyed by a national code id and scoped by company, state and
' line-of-business ids. It carries surcharge type ids, violation type ids, flags for points,
' surcharge and major violation, and an effective and an expiration date. Each protected field
' carries two names: a DataField column name for the data layer and a DataMember name for
' data-contract serialization. Every property reads its field directly and writes through the
' inherited SetFieldValue, passing the property's name. The class adds no logic beyond this
' mapping.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.EARS
    ''' <summary>
    ''' The contract name EARSNationalCodeConfig differs from the class name, so serialized payloads
    ''' keep that name even if the class is renamed; only changing this Name changes the wire name.
    ''' </summary>
    <Serializable(), DataContract(Name:="EARSNationalCodeConfig", [Namespace]:=Diamond.Common.Objects.SerializationNameSpace)>
    <DataTable("Connection_Company", "EARSNationalCodeConfig", "earsnationalcodeconfig_id", "earsnationalcodeconfig_id")>
    <DataFieldMissing("added_date")>
    Public Class NationalCodeConfig
        Inherits InsObject

#Region " Declarations "

        ''' <summary>
        ''' Every member here uses EmitDefaultValue False, so the serializer leaves out any field
        ''' still at its type default. An id of 0 or a flag of False is not written, and on reading,
        ''' the missing member leaves the field at that same default.
        ''' </summary>
        <DataField("accidentsurchargetype_id")>
        <DataMember(Name:="AccidentSurchargeTypeId", EmitDefaultValue:=False)>
        Protected m_AccidentSurchargeTypeId As Integer

        <DataField("accidentsviolationstype_id")>
        <DataMember(Name:="AccidentsViolationsTypeId", EmitDefaultValue:=False)>
        Protected m_AccidentsViolationsTypeId As Integer

        <DataField("apply_points")>
        <DataMember(Name:="ApplyPoints", EmitDefaultValue:=False)>
        Protected m_ApplyPoints As Boolean

        <DataField("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' An unset Date holds Date.MinValue, its type default, so an effective date that was never
        ''' assigned is left out of serialized output rather than written as the first day of year
        ''' 1.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As Date

        ''' <summary>
        ''' The same default rule applies: an unset expiration date is Date.MinValue and is not
        ''' serialized.
        ''' </summary>
        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As Date

        ''' <summary>
        ''' Because False is the default, a non-major violation is never emitted, and a reader that
        ''' finds no IsMajorViolation member gets False.
        ''' </summary>
        <DataField("is_major_violation")>
        <DataMember(Name:="IsMajorViolation", EmitDefaultValue:=False)>
        Protected m_IsMajorViolation As Boolean

        ''' <summary>
        ''' The major and minor surcharge type ids are separate fields, and nothing in this class
        ''' links them to IsMajorViolation or chooses between them.
        ''' </summary>
        <DataField("majorsurchargetype_id")>
        <DataMember(Name:="MajorSurchargeTypeId", EmitDefaultValue:=False)>
        Protected m_MajorSurchargeTypeId As Integer

        <DataField("minorsurchargetype_id")>
        <DataMember(Name:="MinorSurchargeTypeId", EmitDefaultValue:=False)>
        Protected m_MinorSurchargeTypeId As Integer

        <DataField("lob_id")>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        ''' <summary>
        ''' This field maps to earsnationalcodeconfig_id, the key column named in the DataTable
        ''' attribute, while its serialized name drops the prefix as NationalCodeConfigId. A new
        ''' record still holding 0 here omits the member entirely.
        ''' </summary>
        <DataField("earsnationalcodeconfig_id")>
        <DataMember(Name:="NationalCodeConfigId", EmitDefaultValue:=False)>
        Protected m_NationalCodeConfigId As Integer

        <DataField("earsnationalcode_id")>
        <DataMember(Name:="NationalCodeId", EmitDefaultValue:=False)>
        Protected m_NationalCodeId As Integer

        <DataField("state_id")>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <DataField("surcharge")>
        <DataMember(Name:="Surcharge", EmitDefaultValue:=False)>
        Protected m_Surcharge As Boolean

        <DataField("violationconvictiontype_id")>
        <DataMember(Name:="ViolationConvictionTypeId", EmitDefaultValue:=False)>
        Protected m_ViolationConvictionTypeId As Integer

        <DataField("violationsource_id")>
        <DataMember(Name:="ViolationSourceId", EmitDefaultValue:=False)>
        Protected m_ViolationSourceId As Integer

#End Region

#Region " Constructors "

#End Region

#Region " Properties "
        ''' <summary>
        ''' Each setter passes the field, the new value and the property's own name as a string
        ''' literal to SetFieldValue. When renaming a property, keep that literal in step, because
        ''' it is the only link between the call and the property.
        ''' </summary>
        Public Property AccidentSurchargeTypeId() As Integer
            Get
                Return Me.m_AccidentSurchargeTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AccidentSurchargeTypeId, value, "AccidentSurchargeTypeId")
            End Set
        End Property

        Public Property AccidentsViolationsTypeId() As Integer
            Get
                Return Me.m_AccidentsViolationsTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AccidentsViolationsTypeId, value, "AccidentsViolationsTypeId")
            End Set
        End Property

        Public Property ApplyPoints() As Boolean
            Get
                Return Me.m_ApplyPoints
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_ApplyPoints, value, "ApplyPoints")
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId")
            End Set
        End Property
        Public Property EffectiveDate() As Date
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property
        Public Property ExpirationDate() As Date
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_ExpirationDate, value, "ExpirationDate")
            End Set
        End Property

        Public Property IsMajorViolation() As Boolean
            Get
                Return Me.m_IsMajorViolation
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_IsMajorViolation, value, "IsMajorViolation")
            End Set
        End Property

        Public Property MajorSurchargeTypeId() As Integer
            Get
                Return Me.m_MajorSurchargeTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_MajorSurchargeTypeId, value, "MajorSurchargeTypeId")
            End Set
        End Property
        Public Property MinorSurchargeTypeId() As Integer
            Get
                Return Me.m_MinorSurchargeTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_MinorSurchargeTypeId, value, "MinorSurchargeTypeId")
            End Set
        End Property
        Public Property LobId() As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_LobId, value, "LobId")
            End Set
        End Property

        Public Property NationalCodeConfigId() As Integer
            Get
                Return Me.m_NationalCodeConfigId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_NationalCodeConfigId, value, "NationalCodeConfigId")
            End Set
        End Property

        Public Property NationalCodeId() As Integer
            Get
                Return Me.m_NationalCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_NationalCodeId, value, "NationalCodeId")
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StateId, value, "StateId")
            End Set
        End Property

        Public Property Surcharge() As Boolean
            Get
                Return Me.m_Surcharge
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Surcharge, value, "Surcharge")
            End Set
        End Property

        Public Property ViolationConvictionTypeId() As Integer
            Get
                Return Me.m_ViolationConvictionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ViolationConvictionTypeId, value, "ViolationConvictionTypeId")
            End Set
        End Property

        Public Property ViolationSourceId() As Integer
            Get
                Return Me.m_ViolationSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ViolationSourceId, value, "ViolationSourceId")
            End Set
        End Property

#End Region


    End Class
End Namespace
