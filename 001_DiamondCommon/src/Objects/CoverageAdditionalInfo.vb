Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects

    ''' <summary>
    ''' One item of additional information on a coverage (Coverage.CoverageAdditionalInfoCollection),
    ''' of a kind given by CoverageAdditionalInfoTypeId. Rows are keyed by policy_id,
    ''' policyimage_num and coverageadditionalinfo_num (see MaxCoverageNums).
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
    DataTable("Connection_Company", "CoverageAdditionalInfo", "", New String() {"policy_id", "policyimage_num", "coverageadditionalinfo_num"})>
    Public Class CoverageAdditionalInfo
        Inherits InsPolicyDetailTableObject

        ''' <summary>
        ''' coverage_num links this row to a coverage, but it is not one of the three key columns
        ''' named in the DataTable attribute.
        ''' </summary>
        <DataField("coverage_num"), DataMember(Name:="CoverageNum", EmitDefaultValue:=False)>
        Protected m_CoverageNum As IdValue

        Public Property CoverageNum() As IdValue
            Get
                ' The getter builds a new IdValue and stores it straight in the field, so it never
                ' returns Nothing. For example, after CoverageNum = Nothing, the next read creates
                ' and keeps a fresh IdValue.
                If m_CoverageNum Is Nothing Then m_CoverageNum = New IdValue
                ' The stored instance itself is returned. Changing members of the result therefore
                ' alters this key in place and does not go through SetFieldValue.
                Return m_CoverageNum
            End Get
            Set(ByVal value As IdValue)
                ' Nothing passed here is handed to SetFieldValue unchanged. Only the getter
                ' replaces it.
                SetFieldValue(m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This is one of the three key columns named in the class's DataTable attribute.
        ''' </summary>
        <DataField("coverageadditionalinfo_num"), DataMember(Name:="CoverageAdditionalInfoNum", EmitDefaultValue:=False)>
        Protected m_CoverageAdditionalInfoNum As IdValue

        Public Property CoverageAdditionalInfoNum() As IdValue
            Get
                ' This uses the same lazy creation as CoverageNum. The new IdValue is written to
                ' the field directly, not through SetFieldValue.
                If m_CoverageAdditionalInfoNum Is Nothing Then m_CoverageAdditionalInfoNum = New IdValue
                Return m_CoverageAdditionalInfoNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_CoverageAdditionalInfoNum, value, "CoverageAdditionalInfoNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The value is kept as the enum type. With EmitDefaultValue False, a value of 0 is left
        ''' out of the serialized output.
        ''' </summary>
        <DataField("coverageadditionalinfotype_id"), DataMember(Name:="CoverageAdditionalInfoTypeId", EmitDefaultValue:=False)>
        Protected m_CoverageAdditionalInfoTypeId As Enums.CoverageAdditionalInfoTypeId

        Public Property CoverageAdditionalInfoTypeId() As Enums.CoverageAdditionalInfoTypeId
            Get
                Return m_CoverageAdditionalInfoTypeId
            End Get
            Set(ByVal value As Enums.CoverageAdditionalInfoTypeId)
                SetFieldValue(m_CoverageAdditionalInfoTypeId, value, "CoverageAdditionalInfoTypeId", True)
            End Set
        End Property

        <DataField("value"), DataMember(Name:="Value", EmitDefaultValue:=False)>
        Protected m_Value As String

        ''' <summary>
        ''' Inside this setter, "value" names the parameter, not the property. VB ignores case, and
        ''' the parameter shadows the property Value within the Set block.
        ''' </summary>
        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                ' The string is stored as given, with no parsing or trimming, whatever kind
                ' CoverageAdditionalInfoTypeId names.
                SetFieldValue(m_Value, value, "Value", True)
            End Set
        End Property

    End Class
End Namespace
