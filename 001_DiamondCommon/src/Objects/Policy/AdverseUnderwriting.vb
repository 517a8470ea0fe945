' Maps one adverse-underwriting row of a policy image, keyed by policy_id, policyimage_num and
' adverseunderwriting_num, to a data-contract object holding a code id and an integer answer. Each
' setter passes the value and member name to SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ' *****************************************************************************
    ' class: AdverseUnderwriting
    '
    ' This class is used for importing and exporting business data related to a
    ' policy's Adverse Underwriting selections.
    '
    ' *****************************************************************************
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "AdverseUnderwriting", "", New String() {"policy_id", "policyimage_num", "adverseunderwriting_num"})> _
    Public Class AdverseUnderwriting
        Inherits InsPolicyDetailTableObject

        <DataField("adverseunderwriting_num"), DataMember(name:="AdverseUnderwritingNum", EmitDefaultValue:=False)> _
        Protected m_AdverseUnderwritingNum As IdValue
        <DataField("adverseunderwritingcode_id"), DataMember(name:="AdverseUnderwritingCodeId", EmitDefaultValue:=False)> _
        Protected m_AdverseUnderwritingCodeId As Integer
        <DataField("answer"), DataMember(name:="Answer", EmitDefaultValue:=False)> _
        Protected m_Answer As Integer

#Region "Properties"

        ''' <summary>
        ''' The getter creates the IdValue on first read, including after deserialization left the
        ''' field Nothing, so callers never get Nothing.
        ''' </summary>
        Public Property AdverseUnderwritingNum() As IdValue
            Get
                If m_AdverseUnderwritingNum Is Nothing Then
                    m_AdverseUnderwritingNum = New IdValue()
                End If
                Return m_AdverseUnderwritingNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_AdverseUnderwritingNum, value, "AdverseUnderwritingNum", True)
            End Set
        End Property

        Public Property AdverseUnderwritingCodeId() As Integer
            Get
                Return m_AdverseUnderwritingCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AdverseUnderwritingCodeId, value, "AdverseUnderwritingCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a plain Integer with EmitDefaultValue:=False, so an answer of 0 is left out
        ''' when serialized and reads back as 0.
        ''' </summary>
        Public Property Answer() As Integer
            Get
                Return m_Answer
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Answer, value, "Answer", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
