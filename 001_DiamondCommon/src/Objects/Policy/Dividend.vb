' Holds one dividend row of a policy image, mapped by its attributes to the PolicyImageDividend
' table and exposed as a data contract. Each field names its table column through DataField and
' its serialized name through DataMember. Every property reads its protected field directly but
' writes through the inherited SetFieldValue, passing the field, the new value, the property name
' and True.
Option Strict On

Imports Diamond.Common.Objects

Namespace Objects.Policy

    <Serializable()> _
    <Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Attributes.DataTable("Connection_Company", "PolicyImageDividend", "", New String() {"policy_id", "policyimage_num", "coverage_num"})> _
    Public Class Dividend
        Inherits InsObject

#Region "Class Level Variables"

        ''' <summary>
        ''' EmitDefaultValue False on every member means zero or False values are left out of
        ''' serialized output, and deserializing such output leaves those fields at their defaults.
        ''' </summary>
        <Attributes.DataField("policy_id"), Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Int32

        <Attributes.DataField("policyimage_num"), Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Int32

        ''' <summary>
        ''' Not among the table's key columns, so records that differ only in this value share a
        ''' key.
        ''' </summary>
        <Attributes.DataField("dividendrenewal_ver"), Runtime.Serialization.DataMember(Name:="DividendRenewalVersion", EmitDefaultValue:=False)> _
        Protected m_DividendRenewalVersion As Int32

        ''' <summary>
        ''' Because zero is the default, a zero amount is not written, and a consumer must read a
        ''' missing Amount as 0.
        ''' </summary>
        <Attributes.DataField("amount"), Runtime.Serialization.DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        <Attributes.DataField("coverage_num"), Runtime.Serialization.DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> _
        Protected m_CoverageNum As Int32

        ''' <summary>
        ''' A False flag is omitted when serializing, so only suspended dividends carry this member.
        ''' </summary>
        <Attributes.DataField("suspend_dividend"), Runtime.Serialization.DataMember(Name:="SuspendDividend", EmitDefaultValue:=False)> _
        Protected m_SuspendDividend As Boolean

        <Attributes.DataField("is_midterm_cancelreinstate"), Runtime.Serialization.DataMember(Name:="MidTermCancelReinstate", EmitDefaultValue:=False)> _
        Protected m_MidTermCancelReinstate As Boolean

#End Region

#Region "Public Properties"

        Public Property [PolicyId]() As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Int32)
                ' Assigning the field directly would bypass SetFieldValue, which each setter here
                ' relies on; new properties should follow the same pattern.
                Me.SetFieldValue(Of Int32)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property [PolicyImageNum]() As Int32
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property [DividendRenewalVersion]() As Int32
            Get
                Return Me.m_DividendRenewalVersion
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_DividendRenewalVersion, value, "DividendRenewalVersion", True)
            End Set
        End Property

        Public Property [Amount]() As Decimal
            Get
                Return Me.m_Amount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property [CoverageNum]() As Int32
            Get
                Return Me.m_CoverageNum
            End Get
            Set(value As Int32)
                ' This setter changes one of the row's key columns, so altering it points the
                ' object at a different coverage row.
                Me.SetFieldValue(Of Int32)(Me.m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property

        Public Property [SuspendDividend]() As Boolean
            Get
                Return Me.m_SuspendDividend
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_SuspendDividend, value, "SuspendDividend", True)
            End Set
        End Property

        Public Property [MidTermCancelReinstate]() As Boolean
            Get
                Return Me.m_MidTermCancelReinstate
            End Get
            Set(value As Boolean)
                ' Passes the same property name as the DataMember name.
                Me.SetFieldValue(Of Boolean)(Me.m_MidTermCancelReinstate, value, "MidTermCancelReinstate", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
