' Maps one BreakoutDetail row onto a serializable data object. The key is policy, image, detail
' number and breakout number, and Breakout holds these objects in its BreakoutDetails collection.
' Each detail has a type id plus one slot each for a date, text, a flag and a decimal. All setters
' pass the value and a property name to the base class's SetFieldValue, and both IdValue numbers
' are created on first read. The constructor seeds the date slot with a fixed value, so an unset
' detail does not carry the Date default.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' The key list includes breakout_num, which ties each detail row to its parent breakout.
    ''' Unlike Breakout, this class has no DataLoader attribute.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")>
    <DataTable("Connection_Company", "BreakoutDetail", "", New String() {"policy_id", "policyimage_num", "breakoutdetail_num", "breakout_num"})>
    Public Class BreakoutDetails
        Inherits InsPolicyDetailTableObject

#Region " Fields "
        ''' <summary>
        ''' The detail's own number, the third key column. Like the other IdValue here, it is
        ''' Nothing until first read or set.
        ''' </summary>
        <DataField("breakoutdetail_num")> _
        <DataMember(Name:="BreakoutDetailNum", EmitDefaultValue:=False)> _
        Protected m_BreakoutDetailNum As IdValue

        <DataField("breakoutdetailtype_id")> _
        <DataMember(Name:="BreakoutDetailTypeID", EmitDefaultValue:=False)> _
        Protected m_BreakoutDetailTypeID As Integer

        ''' <summary>
        ''' Holds the parent breakout's number. It is also the last key column, so a detail's key
        ''' repeats its parent's number.
        ''' </summary>
        <DataField("breakout_num")> _
        <DataMember(Name:="BreakoutNum", EmitDefaultValue:=False)> _
        Private m_BreakoutNum As IdValue

        <DataField("breakoutdetail_date")> _
        <DataMember(Name:="BreakoutDetailDate", EmitDefaultValue:=False)> _
        Protected m_BreakoutDetailDate As Date

        ''' <summary>
        ''' The dscr column surfaces as the Description property and data member. It has no
        ''' constructor value and no serialization callbacks, so it can be Nothing.
        ''' </summary>
        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Dscr As String

        <DataField("breakoutdetail_bit")> _
        <DataMember(Name:="BreakoutDetailBit", EmitDefaultValue:=False)> _
        Protected m_BreakoutDetailBit As Boolean

        <DataField("breakoutdetail_decimal")> _
        <DataMember(Name:="BreakoutDetailDecimal", EmitDefaultValue:=False)> _
        Protected m_BreakoutDetailDecimal As Decimal
#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
            ' A new detail holds #1/1/1800# rather than Date.MinValue. With EmitDefaultValue
            ' False, only the Date default (1/1/0001) is dropped, so this seeded date is still
            ' written out until a caller changes it.
            m_BreakoutDetailDate = #1/1/1800#
        End Sub
#End Region

#Region " Properties "
        Public Property BreakoutDetailNum() As IdValue
            Get
                ' The getter never returns Nothing: a missing number is replaced by a new IdValue,
                ' even after the setter stored Nothing.
                If m_BreakoutDetailNum Is Nothing Then m_BreakoutDetailNum = New IdValue
                Return m_BreakoutDetailNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_BreakoutDetailNum, value, "BreakoutDetailNum")
            End Set
        End Property

        Public Property BreakoutDetailTypeID() As Integer
            Get
                Return m_BreakoutDetailTypeID
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BreakoutDetailTypeID, value, "BreakoutDetailTypeID")
            End Set
        End Property

        Public Property BreakoutNum() As IdValue
            Get
                ' Created on first read, like BreakoutDetailNum. Reading it on a fresh detail
                ' gives an empty IdValue, not the parent's number.
                If m_BreakoutNum Is Nothing Then m_BreakoutNum = New IdValue
                Return m_BreakoutNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_BreakoutNum, value, "BreakoutNum")
            End Set
        End Property

        Public Property BreakoutDetailDate() As Date
            Get
                Return m_BreakoutDetailDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_BreakoutDetailDate, value, "BreakoutDetailDate")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Dscr, value, "Description")
            End Set
        End Property

        Public Property BreakoutDetailBit() As Boolean
            Get
                Return m_BreakoutDetailBit
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_BreakoutDetailBit, value, "BreakoutDetailBit")
            End Set
        End Property

        Public Property BreakoutDetailDecimal() As Decimal
            Get
                Return m_BreakoutDetailDecimal
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_BreakoutDetailDecimal, value, "BreakoutDetailDecimal")
            End Set
        End Property
#End Region

    End Class

End Namespace
