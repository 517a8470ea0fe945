' Declares assembly-only enums describing a parsed SQL WHERE clause: its shape, the joining
' keyword, and the comparison operator.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization

Namespace Enums.SQLParse

    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums")> _
    <SoapType([Namespace]:="http://www.ralrolor.com/common/enums")> _
    Friend Enum WHERE_TYPE
        NONE
        TYP_SINGLE
        COMPOUND
        BLOCK
    End Enum

    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums")> _
    <SoapType([Namespace]:="http://www.ralrolor.com/common/enums")> _
    Friend Enum COMPOUND_COMPARE
        UNKNOWN
        CMP_AND
        CMP_OR
    End Enum

    ''' <summary>
    ''' No member has an explicit value, so each is numbered by position from 0. EQUALS is 0 and so
    ''' is the value of an unset OPERATOR_TYPE, as NONE is for WHERE_TYPE and UNKNOWN for
    ''' COMPOUND_COMPARE.
    ''' </summary>
    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums")> _
    <SoapType([Namespace]:="http://www.ralrolor.com/common/enums")> _
    Friend Enum OPERATOR_TYPE
        EQUALS
        NOT_EQUALS
        GREATER_THAN
        LESS_THAN
        GREATER_THAN_EQUALS
        LESS_THAN_EQUALS
    End Enum

End Namespace
