' Holds a sub-coverage code and eight Boolean options for one coverage code on one claim exposure
' and sub-exposure of a claim control. The options cover limited, full, verbal and zero-dollar
' tort, stacked and non-stacked, split limit, and ApipInd. Each field maps to a column through
' DataField and to a wire name through DataMember, and every setter routes through SetFieldValue
' with the property's name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
    ''' <summary>
    ''' The DataTable column list names claimcontrol_id, claimexposure_id, claimsubexposure_num and
    ''' coveragecode_id; subcoveragecode_id and the eight flag columns are mapped but outside it.
    ''' </summary>
    <Serializable()> <DataContract(Name:="CoverageCodeExternalOptions", Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", "CoverageCodeExternalOptions", "", New String() {"claimcontrol_id", "claimexposure_id", "claimsubexposure_num", "coveragecode_id"})>
    Public Class CoverageCodeExternalOptions
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' Each field's 0 or False is left out when serialized and reads back as the same default,
        ''' so a record with every flag False carries only its nonzero ids on the wire.
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimexposure_id")> <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)> Protected m_ClaimExposureId As Integer
        <DataField("claimsubexposure_num")> <DataMember(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)> Protected m_ClaimSubExposureNum As Integer
        <DataField("coveragecode_id")> <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> Protected m_CoverageCodeId As Integer
        <DataField("subcoveragecode_id")> <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)> Protected m_SubCoverageCodeId As Integer
        ''' <summary>
        ''' For the flags, wire names differ from column names: column is_additional_pip travels as
        ''' ApipInd, is_limited_tort as LimitedTortInd, and so on, so a rename must keep both
        ''' strings.
        ''' </summary>
        <DataField("is_additional_pip")> <DataMember(Name:="ApipInd", EmitDefaultValue:=False)> Protected m_ApipInd As Boolean
        ''' <summary>
        ''' Each flag is an independent Boolean; no setter here checks or clears another, so pairs
        ''' such as LimitedTortInd and FullTortInd can both be True if callers set them so.
        ''' </summary>
        <DataField("is_limited_tort")> <DataMember(Name:="LimitedTortInd", EmitDefaultValue:=False)> Protected m_LimitedTortInd As Boolean
        <DataField("is_full_tort")> <DataMember(Name:="FullTortInd", EmitDefaultValue:=False)> Protected m_FullTortInd As Boolean
        <DataField("is_verbal_tort")> <DataMember(Name:="VerbalTortInd", EmitDefaultValue:=False)> Protected m_VerbalTortInd As Boolean
        <DataField("is_zero_dollar_tort")> <DataMember(Name:="ZeroDollarTortInd", EmitDefaultValue:=False)> Protected m_ZeroDollarTortInd As Boolean
        <DataField("is_stacked")> <DataMember(Name:="StackedInd", EmitDefaultValue:=False)> Protected m_StackedInd As Boolean
        <DataField("is_non_stacked")> <DataMember(Name:="NonStackedInd", EmitDefaultValue:=False)> Protected m_NonStackedInd As Boolean
        <DataField("is_split_limit")> <DataMember(Name:="SplitLimitInd", EmitDefaultValue:=False)> Protected m_SplitLimitInd As Boolean

#End Region

#Region " Public Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimExposureId() As Integer
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimExposureId, value, "ClaimExposureId", True)
            End Set
        End Property

        Public Property ClaimSubExposureNum() As Integer
            Get
                Return m_ClaimSubExposureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimSubExposureNum, value, "ClaimSubExposureNum", True)
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property SubCoverageCodeId() As Integer
            Get
                Return m_SubCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SubCoverageCodeId, value, "SubCoverageCodeId", True)
            End Set
        End Property

        Public Property ApipInd() As Boolean
            Get
                Return m_ApipInd
            End Get
            Set(ByVal value As Boolean)
                ' As with every setter in this class, the literal passed to SetFieldValue is the
                ' property name ApipInd, not the column name is_additional_pip.
                SetFieldValue(m_ApipInd, value, "ApipInd", True)
            End Set
        End Property

        Public Property LimitedTortInd() As Boolean
            Get
                Return m_LimitedTortInd
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_LimitedTortInd, value, "LimitedTortInd", True)
            End Set
        End Property

        Public Property FullTortInd() As Boolean
            Get
                Return m_FullTortInd
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_FullTortInd, value, "FullTortInd", True)
            End Set
        End Property

        Public Property VerbalTortInd() As Boolean
            Get
                Return m_VerbalTortInd
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_VerbalTortInd, value, "VerbalTortInd", True)
            End Set
        End Property

        Public Property ZeroDollarTortInd() As Boolean
            Get
                Return m_ZeroDollarTortInd
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ZeroDollarTortInd, value, "ZeroDollarTortInd", True)
            End Set
        End Property

        Public Property StackedInd() As Boolean
            Get
                Return m_StackedInd
            End Get
            Set(ByVal value As Boolean)
                ' StackedInd and NonStackedInd are separate columns, so both False is a storable
                ' state distinct from either flag being set.
                SetFieldValue(m_StackedInd, value, "StackedInd", True)
            End Set
        End Property

        Public Property NonStackedInd() As Boolean
            Get
                Return m_NonStackedInd
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_NonStackedInd, value, "NonStackedInd", True)
            End Set
        End Property

        Public Property SplitLimitInd() As Boolean
            Get
                Return m_SplitLimitInd
            End Get
            Set(ByVal value As Boolean)
                ' SplitLimitInd is stored apart from the tort and stacking flags, so changing it
                ' leaves them as they were.
                SetFieldValue(m_SplitLimitInd, value, "SplitLimitInd", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
