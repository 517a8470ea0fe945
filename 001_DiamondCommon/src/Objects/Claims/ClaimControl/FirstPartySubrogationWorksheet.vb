' Holds one first-party subrogation worksheet row together with a nested collection of
' FirstPartySubroWorksheetAmounts entries. The DataTable column set is claimcontrol_id plus
' claimfirstpartysubro_num. The money and percentage values are protected fields mapped to
' columns. The nested amounts and ValuesChangedText are serialized members with no column mapping.
' Properties read their field and write through SetFieldValue, except that the collection getter
' creates an empty collection on first read. The serialization hooks turn blank free-text fields
' into Nothing before writing and back into String.Empty afterwards and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl

    ''' <summary>
    ''' Class representing the First Party Subrogation worksheet. Values for First Party Subro Worksheet Amounts are nested within.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="FirstPartySubrogationWorksheet"), DataTable("connection_company", "ClaimFirstPartySubroWorksheet", "", New String() {"claimcontrol_id", "claimfirstpartysubro_num"}), KnownType(GetType(FirstPartySubroWorksheetAmounts))>
    Public Class FirstPartySubrogationWorksheet
        Inherits InsTableObject

        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId"), DataField("claimcontrol_id")>
        Protected m_ClaimControlId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimFirstPartySubroNum"), DataField("claimfirstpartysubro_num")>
        Protected m_ClaimFirstPartySubroNum As Integer
        ''' <summary>
        ''' Money and percentage values are Decimal with EmitDefaultValue:=False, so a 0 is left out
        ''' of the output and reads back as 0. Nothing in this class checks that a percentage lies
        ''' in any range, or that a low value stays below its high counterpart.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Deductible"), DataField("deductible")>
        Protected m_Deductible As Decimal
        <DataMember(EmitDefaultValue:=False, Name:="Salvage"), DataField("salvage")>
        Protected m_Salvage As Decimal
        <DataMember(EmitDefaultValue:=False, Name:="TotalDamages"), DataField("total_damages")>
        Protected m_TotalDamages As Decimal
        <DataMember(EmitDefaultValue:=False, Name:="HighFaultPartyPercentage"), DataField("high_fault_party_percentage")>
        Protected m_HighFaultPartyPercentage As Decimal
        <DataMember(EmitDefaultValue:=False, Name:="LowFaultPartyPercentage"), DataField("low_fault_party_percentage")>
        Protected m_LowFaultPartyPercentage As Decimal
        <DataMember(EmitDefaultValue:=False, Name:="RecoveryExpenses"), DataField("recovery_expenses")>
        Protected m_RecoveryExpenses As Decimal
        ''' <summary>
        ''' Comments has no initializer, so it is Nothing until it is set or until a serialization
        ''' hook turns a blank value into String.Empty.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Comments"), DataField("comments")>
        Protected m_Comments As String
        <DataMember(EmitDefaultValue:=False, Name:="HighSubroDemandRange"), DataField("high_subro_demand_range")>
        Protected m_HighSubroDemandRange As Decimal
        <DataMember(EmitDefaultValue:=False, Name:="LowSubroDemandRange"), DataField("low_subro_demand_range")>
        Protected m_LowSubroDemandRange As Decimal
        ''' <summary>
        ''' This field is private and has no DataField. It is serialized under the name
        ''' ValuesChangedText but has no column of its own.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ValuesChangedText")>
        Private m_ValuesChangedText As String = String.Empty

        ''' <summary>
        ''' Foreign key to Claim Control.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unque Id of the FirstPartySubrogationWorksheet.
        ''' </summary>
        Public Property ClaimFirstPartySubroNum As Integer
            Get
                Return m_ClaimFirstPartySubroNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFirstPartySubroNum, value, "ClaimFirstPartySubroNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Deductible for First Party Subro Worksheet.
        ''' </summary>
        Public Property Deductible As Decimal
            Get
                Return m_Deductible
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Deductible, value, "Deductible", True)
            End Set
        End Property

        ''' <summary>
        ''' Salvage for First Party Subro Worksheet.
        ''' </summary>
        Public Property Salvage As Decimal
            Get
                Return m_Salvage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Salvage, value, "Salvage", True)
            End Set
        End Property

        ''' <summary>
        ''' Total Damages for First Party Subro Worksheet.
        ''' </summary>
        Public Property TotalDamages As Decimal
            Get
                Return m_TotalDamages
            End Get
            Set(value As Decimal)
                SetFieldValue(m_TotalDamages, value, "TotalDamages", True)
            End Set
        End Property

        ''' <summary>
        ''' High Fault Party Percentage for First Party Subro Worksheet.
        ''' </summary>
        Public Property HighFaultPartyPercentage As Decimal
            Get
                Return m_HighFaultPartyPercentage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_HighFaultPartyPercentage, value, "HighFaultPartyPercentage", True)
            End Set
        End Property

        ''' <summary>
        ''' Low Fault Party Percentage for First Party Subro Worksheet.
        ''' </summary>
        Public Property LowFaultPartyPercentage As Decimal
            Get
                Return m_LowFaultPartyPercentage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LowFaultPartyPercentage, value, "LowFaultPartyPercentage", True)
            End Set
        End Property

        ''' <summary>
        ''' Recovery Expenses for First Party Subro Worksheet.
        ''' </summary>
        Public Property RecoveryExpenses As Decimal
            Get
                Return m_RecoveryExpenses
            End Get
            Set(value As Decimal)
                SetFieldValue(m_RecoveryExpenses, value, "RecoveryExpenses", True)
            End Set
        End Property

        ''' <summary>
        ''' Comments for First Party Subro Worksheet.
        ''' </summary>
        Public Property Comments As String
            Get
                Return m_Comments
            End Get
            Set(value As String)
                SetFieldValue(m_Comments, value, "Comments", True)
            End Set
        End Property

        ''' <summary>
        ''' High Subro Demand Range for First Party Subro Worksheet.
        ''' </summary>
        Public Property HighSubroDemandRange As Decimal
            Get
                Return m_HighSubroDemandRange
            End Get
            Set(value As Decimal)
                SetFieldValue(m_HighSubroDemandRange, value, "HighSubroDemandRange", True)
            End Set
        End Property

        ''' <summary>
        ''' Low Subro Demand Range for First Party Subro Worksheet.
        ''' </summary>
        Public Property LowSubroDemandRange As Decimal
            Get
                Return m_LowSubroDemandRange
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LowSubroDemandRange, value, "LowSubroDemandRange", True)
            End Set
        End Property

        ''' <summary>
        ''' Instanciates First Party Subro Worksheet Amounts entries.
        ''' </summary>
        Public Property FirstPartySubroWorksheetAmounts As InsCollection(Of FirstPartySubroWorksheetAmounts)
            Get
                ' The new collection is assigned directly rather than through SetFieldValue.
                ' Reading this property on a fresh object returns an empty collection instead of
                ' Nothing, and that first read does not go through the setter path.
                If m_FirstPartySubroWorksheetAmounts Is Nothing Then m_FirstPartySubroWorksheetAmounts = New InsCollection(Of FirstPartySubroWorksheetAmounts)
                Return m_FirstPartySubroWorksheetAmounts
            End Get
            Set(value As InsCollection(Of FirstPartySubroWorksheetAmounts))
                SetFieldValue(m_FirstPartySubroWorksheetAmounts, value, "FirstPartySubroWorksheetAmounts", True)
            End Set
        End Property

        ''' <summary>
        ''' Nested values of First Party Subro Worksheet Amounts.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FirstPartySubroWorksheetAmounts")>
        Public Property m_FirstPartySubroWorksheetAmounts As InsCollection(Of FirstPartySubroWorksheetAmounts)

        ''' <summary>
        ''' Values changed for the worksheet to be updated.
        ''' </summary>
        Public Property ValuesChangedText As String
            Get
                Return m_ValuesChangedText
            End Get
            Set(value As String)
                SetFieldValue(m_ValuesChangedText, value, "ValuesChangedText", True)
            End Set
        End Property

#Region "ver 2.0 - serialization methods"
        ''' <summary>
        ''' Blank text is made Nothing so EmitDefaultValue:=False leaves it out. Example:
        ''' ValuesChangedText starts as String.Empty, so without this step an unused change text
        ''' would be written as an empty element. With this step, both "" and "  " are omitted.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = Nothing
            If String.IsNullOrWhiteSpace(m_ValuesChangedText) Then m_ValuesChangedText = Nothing
        End Sub
        ''' <summary>
        ''' Restores the live object after writing. Both texts, now Nothing if they were blank,
        ''' become String.Empty, so a Comments value of "  " ends as "" once it has been serialized.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = String.Empty
            If String.IsNullOrWhiteSpace(m_ValuesChangedText) Then m_ValuesChangedText = String.Empty
        End Sub
        ''' <summary>
        ''' After reading, an omitted or blank text becomes String.Empty. The String.Empty
        ''' initializer on ValuesChangedText does not run on this path, so this step is what keeps
        ''' it from being Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = String.Empty
            If String.IsNullOrWhiteSpace(m_ValuesChangedText) Then m_ValuesChangedText = String.Empty
        End Sub
#End Region

    End Class

End Namespace
