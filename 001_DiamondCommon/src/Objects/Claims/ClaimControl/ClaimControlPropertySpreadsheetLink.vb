' Links a claim property, identified by claim control id and property number, to a spreadsheet,
' and inherits all other behaviour from SpreadsheetLink. The DataTable column set is
' claimcontrol_id, claimcontrolproperty_num and spreadsheet_id; only the first two have fields in
' this class. Both properties read their field and write through SetFieldValue with the property
' name and True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' Defines a Spreadsheet linkage object, that links a certain Claim Property to a Spreadsheet that exists in Underwriting.
    ''' 
    ''' The object inherits from, and is based on, <see cref="SpreadsheetLink" />.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimControlPropertySpreadsheetLink"), DataTable("connection_company", "ClaimControlPropertySpreadsheetLink", "", New String() {"claimcontrol_id", "claimcontrolproperty_num", "spreadsheet_id"})>
    Public Class ClaimControlPropertySpreadsheetLink
        Inherits SpreadsheetLink

        ''' <summary>
        ''' Under EmitDefaultValue:=False, an id or number of 0 is left out of the serialized output
        ''' and reads back as 0. A zero value and an absent value therefore look the same to a
        ''' receiver.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId"), DataField("claimcontrol_id")>
        Protected m_ClaimControlId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlPropertyNum"), DataField("claimcontrolproperty_num")>
        Protected m_ClaimControlPropertyNum As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlPropertyNum As Integer
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlPropertyNum, value, "ClaimControlPropertyNum", True)
            End Set
        End Property
    End Class
End Namespace
