' Holds one insurance score row for a policy image, mapped through the DataField attributes to the
' InsuranceScore table keyed by policy_id, policyimage_num and insurancescore_num, and exposed to
' data contract serialization through DataMember. Every setter goes through the inherited
' SetFieldValue instead of writing its field directly. A Names collection rides along as a child
' that is not mapped to a column and is registered in Children. Three serialization callbacks keep
' in-memory strings non-null while letting blank values drop out of the serialized output.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
#Region "InsuranceScore"

    <Serializable(),
    KnownType(GetType(Name)),
    DataContract([Namespace]:="http://vendor.example/common/objects/1.0"),
    DataTable("Connection_Company", "InsuranceScore", "", New String() {"policy_id", "policyimage_num", "insurancescore_num"})>
    Partial Public Class InsuranceScore
        Inherits InsPolicyDetailTableObject

        ''' <summary>
        ''' Third part of the composite key. It has no initializer, so it stays Nothing until the
        ''' getter creates it.
        ''' </summary>
        <DataField("insurancescore_num"), DataMember(Name:="InsuranceScoreNum", EmitDefaultValue:=False)>
        Protected m_InsuranceScoreNum As IdValue

        <DataField("carrier_score"), DataMember(Name:="CarrierScore", EmitDefaultValue:=False)>
        Protected m_CarrierScore As String = String.Empty

        <DataField("cbr_ordered"), DataMember(Name:="DateOfReportOrdered", EmitDefaultValue:=False)>
        Protected m_DateOfReportOrdered As InsDateTime

        <DataField("vendor_score"), DataMember(Name:="VendorScore", EmitDefaultValue:=False)>
        Protected m_VendorScore As String = String.Empty

        <DataField("reason_code_first"), DataMember(Name:="ReasonCodeFirst", EmitDefaultValue:=False)>
        Protected m_ReasonCodeFirst As String = String.Empty

        <DataField("reason_code_second"), DataMember(Name:="ReasonCodeSecond", EmitDefaultValue:=False)>
        Protected m_ReasonCodeSecond As String = String.Empty

        <DataField("reason_code_third"), DataMember(Name:="ReasonCodeThird", EmitDefaultValue:=False)>
        Protected m_ReasonCodeThird As String = String.Empty

        <DataField("reason_code_fourth"), DataMember(Name:="ReasonCodeFourth", EmitDefaultValue:=False)>
        Protected m_ReasonCodeFourth As String = String.Empty

        Public Property InsuranceScoreNum As IdValue
            Get
                ' Lazy creation means the getter never returns Nothing. This assignment writes the
                ' field directly and bypasses SetFieldValue.
                If m_InsuranceScoreNum Is Nothing Then
                    m_InsuranceScoreNum = New IdValue
                End If
                Return m_InsuranceScoreNum
            End Get
            Set(value As IdValue)
                ' The final argument is True for every scalar field in this class and False only
                ' for the Names collection.
                SetFieldValue(m_InsuranceScoreNum, value, "InsuranceScoreNum", True)
            End Set
        End Property

        Public Property CarrierScore As String
            Get
                Return m_CarrierScore
            End Get
            Set(value As String)
                SetFieldValue(m_CarrierScore, value, "CarrierScore", True)
            End Set
        End Property

        Public Property DateOfReportOrdered As InsDateTime
            Get
                Return m_DateOfReportOrdered
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DateOfReportOrdered, value, "DateOfReportOrdered", True)
            End Set
        End Property

        Public Property VendorScore As String
            Get
                Return m_VendorScore
            End Get
            Set(value As String)
                SetFieldValue(m_VendorScore, value, "VendorScore", True)
            End Set
        End Property

        Public Property ReasonCodeFirst As String
            Get
                Return m_ReasonCodeFirst
            End Get
            Set(value As String)
                SetFieldValue(m_ReasonCodeFirst, value, "ReasonCodeFirst", True)
            End Set
        End Property

        Public Property ReasonCodeSecond As String
            Get
                Return m_ReasonCodeSecond
            End Get
            Set(value As String)
                SetFieldValue(m_ReasonCodeSecond, value, "ReasonCodeSecond", True)
            End Set
        End Property

        Public Property ReasonCodeThird As String
            Get
                Return m_ReasonCodeThird
            End Get
            Set(value As String)
                SetFieldValue(m_ReasonCodeThird, value, "ReasonCodeThird", True)
            End Set
        End Property

        Public Property ReasonCodeFourth As String
            Get
                Return m_ReasonCodeFourth
            End Get
            Set(value As String)
                SetFieldValue(m_ReasonCodeFourth, value, "ReasonCodeFourth", True)
            End Set
        End Property



        ''' <summary>
        ''' Has a DataMember but no DataField, so it travels in serialized form without mapping to a
        ''' column of this table.
        ''' </summary>
        <DataMember(Name:="Names", EmitDefaultValue:=False)>
        Protected m_Names As InsCollection(Of Name)

        Public Property Names As InsCollection(Of Name)
            Get
                If m_Names Is Nothing Then m_Names = New InsCollection(Of Name)()
                Return m_Names
            End Get
            Set(value As InsCollection(Of Name))
                SetFieldValue(m_Names, value, "Names", False)
            End Set
        End Property

        ''' <summary>
        ''' Excluded from serialization, so it is Nothing after deserialization and is rebuilt on
        ''' first access.
        ''' </summary>
        <NonSerialized()>
        Dim m_Children As Children(Of InsuranceScore)
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Wrapping MyBase.Children keeps the inherited child entries. The lambdas let
                    ' generic code read or replace Names by key, and replacement still passes
                    ' through the Names setter and SetFieldValue.
                    m_Children = New Children(Of InsuranceScore)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of Name))("Names", Function(x) x.Names, Sub(x, y) x.Names = y)
                End If

                Return m_Children
            End Get
        End Property

#Region "nullstring methods"
        ''' <summary>
        ''' Runs before writing. A blank or whitespace string becomes Nothing, and
        ''' EmitDefaultValue:=False then omits that member. For example, a CarrierScore of "  " is
        ''' left out of the output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CarrierScore) Then m_CarrierScore = Nothing
            If String.IsNullOrWhiteSpace(m_VendorScore) Then m_VendorScore = Nothing
            If String.IsNullOrWhiteSpace(m_ReasonCodeFirst) Then m_ReasonCodeFirst = Nothing
            If String.IsNullOrWhiteSpace(m_ReasonCodeSecond) Then m_ReasonCodeSecond = Nothing
            If String.IsNullOrWhiteSpace(m_ReasonCodeThird) Then m_ReasonCodeThird = Nothing
            If String.IsNullOrWhiteSpace(m_ReasonCodeFourth) Then m_ReasonCodeFourth = Nothing
            ' The date follows the same rule: an empty value is turned to its nothing state so it
            ' is not emitted.
            If m_DateOfReportOrdered.IsEmpty Then m_DateOfReportOrdered.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and restores the empty-string state the getters rely on. A value that
        ''' was whitespace-only, such as "  ", comes back as String.Empty, not as its original text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CarrierScore Is Nothing Then m_CarrierScore = String.Empty
            If m_VendorScore Is Nothing Then m_VendorScore = String.Empty
            If m_ReasonCodeFirst Is Nothing Then m_ReasonCodeFirst = String.Empty
            If m_ReasonCodeSecond Is Nothing Then m_ReasonCodeSecond = String.Empty
            If m_ReasonCodeThird Is Nothing Then m_ReasonCodeThird = String.Empty
            If m_ReasonCodeFourth Is Nothing Then m_ReasonCodeFourth = String.Empty
            ' Reverses the SetToNothing applied before writing.
            If m_DateOfReportOrdered.IsNothing Then m_DateOfReportOrdered.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members omitted from the input arrive as Nothing because the data contract serializer
        ''' does not run the field initializers. This callback restores String.Empty so readers of
        ''' these properties never see Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CarrierScore Is Nothing Then m_CarrierScore = String.Empty
            If m_VendorScore Is Nothing Then m_VendorScore = String.Empty
            If m_ReasonCodeFirst Is Nothing Then m_ReasonCodeFirst = String.Empty
            If m_ReasonCodeSecond Is Nothing Then m_ReasonCodeSecond = String.Empty
            If m_ReasonCodeThird Is Nothing Then m_ReasonCodeThird = String.Empty
            If m_ReasonCodeFourth Is Nothing Then m_ReasonCodeFourth = String.Empty
            ' Restores an absent date to its empty state, matching the string handling above.
            If m_DateOfReportOrdered.IsNothing Then m_DateOfReportOrdered.SetToEmpty()
        End Sub
#End Region

    End Class

#End Region
End Namespace
