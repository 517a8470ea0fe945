' Links a claim vehicle, identified by claim control id and vehicle number, to a spreadsheet, and
' inherits the rest of its behaviour from SpreadsheetLink. The DataTable column set combines
' claimcontrol_id and claimcontrolvehicle_num, which are declared below, with spreadsheet_id,
' which has no field in this class. Each property returns its field and writes through
' SetFieldValue, passing the property name and True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' Defines a Spreadsheet linkage object, that links a certain Claim Vehicle to a Spreadsheet that exists in Underwriting.
    ''' 
    ''' The object inherits from, and is based on, <see cref="SpreadsheetLink" />.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimControlVehicleSpreadsheetLink"), DataTable("connection_company", "ClaimControlVehicleSpreadsheetLink", "", New String() {"claimcontrol_id", "claimcontrolvehicle_num", "spreadsheet_id"})>
    Public Class ClaimControlVehicleSpreadsheetLink
        Inherits SpreadsheetLink

        ''' <summary>
        ''' EmitDefaultValue:=False omits a 0 here from the serialized output, and deserialization
        ''' yields 0 again. A receiver cannot tell an unset id or vehicle number from one that was
        ''' left out.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId"), DataField("claimcontrol_id")>
        Protected m_ClaimControlId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlVehicleNum"), DataField("claimcontrolvehicle_num")>
        Protected m_ClaimControlVehicleNum As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property
    End Class
End Namespace
