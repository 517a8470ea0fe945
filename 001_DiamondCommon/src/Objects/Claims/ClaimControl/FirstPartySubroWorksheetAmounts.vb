Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' One amount line nested in a first party subrogation worksheet.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="FirstPartySubroWorksheetAmounts", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFirstPartySubroWorksheetAmounts", "", "claimcontrol_id", "claimfirstpartysubro_num", "claimfirstpartysubroworksheetamounts_num")>
    Public Class FirstPartySubroWorksheetAmounts
        Inherits InsObject

        ''' <summary>
        ''' The DataTable attribute names the table ClaimFirstPartySubroWorksheetAmounts, which is
        ''' not the class name. The key is claimcontrol_id, then the subrogation number, then the
        ''' amount line number. A value of 0 is left out of the serialized message.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' The subrogation whose worksheet holds this line. It is the second key column.
        ''' </summary>
        <DataField("claimfirstpartysubro_num")>
        <DataMember(Name:="ClaimFirstPartySubroNum", EmitDefaultValue:=False)>
        Protected m_ClaimFirstPartySubroNum As Integer
        ''' <summary>
        ''' The line's own number within its subrogation. It is the last key column, so two lines of
        ''' one worksheet need different numbers.
        ''' </summary>
        <DataField("claimfirstpartysubroworksheetamounts_num")>
        <DataMember(Name:="ClaimFirstPartySubroWorksheetAmountsNum", EmitDefaultValue:=False)>
        Protected m_ClaimFirstPartySubroWorksheetAmountsNum As Integer
        ''' <summary>
        ''' The column is dscr, while the contract name is Description. Renaming one does not rename
        ''' the other, so database and message names must be kept apart. A value of Nothing is not
        ''' emitted.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        ''' <summary>
        ''' Decimal amount of the line in column amount. Since EmitDefaultValue is False, an amount
        ''' of 0 is omitted from the serialized message, and a reader gets 0 again, so a zero line
        ''' still reads back as 0.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimFirstPartySubroNum As Integer
            Get
                Return m_ClaimFirstPartySubroNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFirstPartySubroNum, value, "ClaimFirstPartySubroNum", True)
            End Set
        End Property

        Public Property ClaimFirstPartySubroWorksheetAmountsNum As Integer
            Get
                Return m_ClaimFirstPartySubroWorksheetAmountsNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFirstPartySubroWorksheetAmountsNum, value, "ClaimFirstPartySubroWorksheetAmountsNum", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                ' Amount and Description are not key columns, so setting them changes values
                ' within the same row.
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

    End Class
End Namespace
