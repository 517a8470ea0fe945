' Maps a PolicyImageDividend table row for a policy image: a dividend amount for a coverage, its
' renewal versions, and flags for suspension, a mid-term cancel and reinstate, and completed
' conversion. It derives from InsPolicyObject rather than InsObject, and every setter passes its
' field, the new value and the property name to the inherited SetFieldValue. Unlike the view
' classes beside it, it has no serialization callbacks and no string or date fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PolicyImageDividend", "PolicyImageDividend_id", New String() {"PolicyImageDividend_id"})>
    Public Class PolicyImageDividend
        Inherits InsPolicyObject

#Region " Property Field Declarations "

        ''' <summary>
        ''' DividendRenewalVer and RenewalVer below are separate columns, and neither is computed
        ''' from the other in this class.
        ''' </summary>
        <DataField("dividendrenewal_ver")>
        <DataMember(Name:="DividendRenewalVer", EmitDefaultValue:=False)>
        Protected m_DividendRenewalVer As Integer

        ''' <summary>
        ''' With EmitDefaultValue False, a dividend of 0 is omitted from the serialized payload and
        ''' reads back as 0.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        <DataField("coverage_num")>
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)>
        Protected m_CoverageNum As Integer

        <DataField("coveragecode_id")>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        <DataField("renewal_ver")>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Protected m_RenewalVer As Integer

        ''' <summary>
        ''' The contract member name SuspendDividend differs from the column is_dividend_suspended,
        ''' so renaming either side must keep DataField and DataMember in step.
        ''' </summary>
        <DataField("is_dividend_suspended")>
        <DataMember(Name:="SuspendDividend", EmitDefaultValue:=False)>
        Protected m_SuspendDividend As Boolean

        ''' <summary>
        ''' Booleans are omitted from the payload when False, so False and an absent member
        ''' deserialize alike.
        ''' </summary>
        <DataField("is_midterm_cancelreinstate")>
        <DataMember(Name:="MidTermCancelReinstate", EmitDefaultValue:=False)>
        Protected m_MidTermCancelReinstate As Boolean
        ''' <summary>
        ''' Flag to indicate that conversion was completed
        ''' </summary>
        <DataField("is_converted_image", True)>
        <DataMember(Name:="IsConvertedImage", EmitDefaultValue:=False)>
        Protected m_IsConvertedImage As Boolean

#End Region 'Property Field Declarations

#Region " Property Definitions "

        Public Property DividendRenewalVer As Integer
            Get
                Return m_DividendRenewalVer
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DividendRenewalVer, value, "DividendRenewalVer", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property CoverageNum As Integer
            Get
                Return m_CoverageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property

        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property RenewalVer As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_RenewalVer, value, "RenewalVer", True)
            End Set
        End Property

        Public Property SuspendDividend As Boolean
            Get
                Return m_SuspendDividend
            End Get
            Set(value As Boolean)
                ' The name string passed here is the property name SuspendDividend, not the
                ' database column name.
                SetFieldValue(Of Boolean)(m_SuspendDividend, value, "SuspendDividend", True)
            End Set
        End Property

        Public Property MidTermCancelReinstate As Boolean
            Get
                Return m_MidTermCancelReinstate
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_MidTermCancelReinstate, value, "MidTermCancelReinstate", True)
            End Set
        End Property

        Public Property IsConvertedImage As Boolean
            Get
                Return Me.m_IsConvertedImage
            End Get
            Set(ByVal Value As Boolean)
                ' IsConvertedImage is the only field in this class whose DataField passes True as
                ' a second argument.
                SetFieldValue(Of Boolean)(m_IsConvertedImage, Value, "IsConvertedImage", True)
            End Set
        End Property

#End Region 'Property Definitions

    End Class
End Namespace
