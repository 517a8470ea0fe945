' Holds the summary block of a FullNCF report as thirty-two strings. These are counts, dates,
' status codes, an inquiry alert, and four groups (revolving, open, installment and total), each
' giving a count, high credit, amount owed and amount past due. Each value lives in a protected
' field that starts as an empty string. Its getter returns the field, and its setter hands the new
' value and the property name to the inherited SetFieldValue. Serialization callbacks act on the
' same fields in a fixed cycle: blank values become Nothing just before writing, so
' EmitDefaultValue:=False drops them, and they become empty strings again after writing and after
' reading. Nothing in this class parses, computes or cross-checks the values.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.FullNCF
    ''' <summary>
    ''' ƒанные из раздела miscellaneous. The Summary block of the FullNCF report
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable>
    Public Class SummaryInfo
        Inherits InsObject

        ''' <summary>
        ''' (MAX) Bankruptcies
        ''' </summary>
        <DataMember(Name:="Bankruptcies", EmitDefaultValue:=False)>
        Protected m_Bankruptcies As String = String.Empty

        ''' <summary>
        ''' üFile Established Date ‚ 
        ''' </summary>
        <DataMember(Name:="FileEstablishedDate", EmitDefaultValue:=False)>
        Protected m_FileEstablishedDate As String = String.Empty

        ''' <summary>
        ''' üPublic Record Filed (count) ‚
        ''' </summary>
        <DataMember(Name:="PublicRecord", EmitDefaultValue:=False)>
        Protected m_PublicRecord As String = String.Empty

        ''' <summary>
        ''' üOpen Trade Date ‚  
        ''' </summary>
        <DataMember(Name:="OpenTradeDate", EmitDefaultValue:=False)>
        Protected m_OpenTradeDate As String = String.Empty

        ''' <summary>
        ''' üCollection Items ‚
        ''' </summary>
        <DataMember(Name:="CollectionItems", EmitDefaultValue:=False)>
        Protected m_CollectionItems As String = String.Empty

        ''' <summary>
        ''' üLatest Trade Date ‚
        ''' </summary>
        <DataMember(Name:="LatestTradeDate", EmitDefaultValue:=False)>
        Protected m_LatestTradeDate As String = String.Empty

        ''' <summary>
        ''' üHigh Credit ‚ (MAX)
        ''' </summary>
        <DataMember(Name:="HighCredit", EmitDefaultValue:=False)>
        Protected m_HighCredit As String = String.Empty

        ''' <summary>
        ''' üFile Activity Date ‚
        ''' </summary>
        <DataMember(Name:="FileActivityDate", EmitDefaultValue:=False)>
        Protected m_FileActivityDate As String = String.Empty

        ''' <summary>
        ''' üTotal Trade Lines ‚
        ''' </summary>
        <DataMember(Name:="TotalTradeLines", EmitDefaultValue:=False)>
        Protected m_TotalTradeLines As String = String.Empty

        ''' <summary>
        ''' üAccount Status ‚(MAX) Account status code
        ''' </summary>
        <DataMember(Name:="AccountStatus", EmitDefaultValue:=False)>
        Protected m_AccountStatus As String = String.Empty

        ''' <summary>
        ''' üCurrent ‚
        ''' </summary>
        <DataMember(Name:="Current", EmitDefaultValue:=False)>
        Protected m_Current As String = String.Empty

        ''' <summary>
        ''' üHistory Delinq ‚
        ''' </summary>
        <DataMember(Name:="HistoryDelinq", EmitDefaultValue:=False)>
        Protected m_HistoryDelinq As String = String.Empty


        ''' <summary>
        ''' üDescription ‚     -  
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' üNo Status ‚
        ''' </summary>
        <DataMember(Name:="NoStatus", EmitDefaultValue:=False)>
        Protected m_NoStatus As String = String.Empty


        ''' <summary>
        ''' üStatus Not Known ‚    -
        ''' </summary>
        <DataMember(Name:="StatusNotKnown", EmitDefaultValue:=False)>
        Protected m_StatusNotKnown As String = String.Empty


        ''' <summary>
        ''' üRevolving Num Of ‚ 
        ''' </summary>
        <DataMember(Name:="RevolvingNumOf", EmitDefaultValue:=False)>
        Protected m_RevolvingNumOf As String = String.Empty

        ''' <summary>
        ''' üRevolving High Credit ‚  
        ''' </summary>
        <DataMember(Name:="RevolvingHighCredit", EmitDefaultValue:=False)>
        Protected m_RevolvingHighCredit As String = String.Empty

        ''' <summary>
        ''' üRevolving Owed ‚ 
        ''' </summary>
        <DataMember(Name:="RevolvingOwed", EmitDefaultValue:=False)>
        Protected m_RevolvingOwed As String = String.Empty

        ''' <summary>
        ''' üRevolving Past Due ‚  
        ''' </summary>
        <DataMember(Name:="RevolvingPastDue", EmitDefaultValue:=False)>
        Protected m_RevolvingPastDue As String = String.Empty


        ''' <summary>
        ''' üOpen Num Of ‚
        ''' </summary>
        <DataMember(Name:="OpenNumOf", EmitDefaultValue:=False)>
        Protected m_OpenNumOf As String = String.Empty

        ''' <summary>
        ''' üOpen High Credit ‚
        ''' </summary>
        <DataMember(Name:="OpenHighCredit", EmitDefaultValue:=False)>
        Protected m_OpenHighCredit As String = String.Empty

        ''' <summary>
        ''' üOpen Owed ‚
        ''' </summary>
        <DataMember(Name:="OpenOwed", EmitDefaultValue:=False)>
        Protected m_OpenOwed As String = String.Empty

        ''' <summary>
        ''' üOpen Past Due ‚
        ''' </summary>
        <DataMember(Name:="OpenPastDue", EmitDefaultValue:=False)>
        Protected m_OpenPastDue As String = String.Empty


        ''' <summary>
        ''' üInstallment Num Of ‚
        ''' </summary>
        <DataMember(Name:="InstallmentNumOf", EmitDefaultValue:=False)>
        Protected m_InstallmentNumOf As String = String.Empty

        ''' <summary>
        ''' üInstallment High Credit ‚
        ''' </summary>
        <DataMember(Name:="InstallmentHighCredit", EmitDefaultValue:=False)>
        Protected m_InstallmentHighCredit As String = String.Empty

        ''' <summary>
        ''' üInstallment Owed ‚
        ''' </summary>
        <DataMember(Name:="InstallmentOwed", EmitDefaultValue:=False)>
        Protected m_InstallmentOwed As String = String.Empty

        ''' <summary>
        ''' üInstallment Past Due ‚
        ''' </summary>
        <DataMember(Name:="InstallmentPastDue", EmitDefaultValue:=False)>
        Protected m_InstallmentPastDue As String = String.Empty


        ''' <summary>
        ''' üTotal Num Of ‚
        ''' </summary>
        <DataMember(Name:="TotalNumOf", EmitDefaultValue:=False)>
        Protected m_TotalNumOf As String = String.Empty

        ''' <summary>
        ''' üTotal High Credit ‚
        ''' </summary>
        <DataMember(Name:="TotalHighCredit", EmitDefaultValue:=False)>
        Protected m_TotalHighCredit As String = String.Empty

        ''' <summary>
        ''' üTotal Owed ‚
        ''' </summary>
        <DataMember(Name:="TotalOwed", EmitDefaultValue:=False)>
        Protected m_TotalOwed As String = String.Empty

        ''' <summary>
        ''' üTotal Past Due ‚
        ''' </summary>
        <DataMember(Name:="TotalPastDue", EmitDefaultValue:=False)>
        Protected m_TotalPastDue As String = String.Empty

        ''' <summary>
        ''' üInquiryAlert ‚
        ''' </summary>
        <DataMember(Name:="InquiryAlert", EmitDefaultValue:=False)>
        Protected m_InquiryAlert As String = String.Empty

        ''' <summary>
        ''' üBankruptcies ‚
        ''' </summary>
        Public Property Bankruptcies As String
            Get
                ' Returns the stored text unchanged. A count of "0" is ordinary text here: it is
                ' not blank, so it survives OnSerializingMethod and is written out, while an empty
                ' value is left out of the output entirely.
                Return m_Bankruptcies
            End Get
            Set(value As String)
                ' The literal "Bankruptcies" appears both here and in the DataMember attribute on
                ' m_Bankruptcies. They are independent strings, and renaming the property changes
                ' neither of them.
                SetFieldValue(Of String)(m_Bankruptcies, value, "Bankruptcies", True)
            End Set
        End Property

        ''' <summary>
        ''' üFile Established Date ‚
        ''' </summary>
        Public Property FileEstablishedDate As String
            Get
                Return m_FileEstablishedDate
            End Get
            Set(value As String)
                ' Dates are stored as the raw report text with no parsing or format check, so an
                ' unusual date format passes through to the serialized form unchanged.
                SetFieldValue(Of String)(m_FileEstablishedDate, value, "FileEstablishedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' üPublic Record ‚
        ''' </summary>
        Public Property PublicRecord As String
            Get
                Return m_PublicRecord
            End Get
            Set(value As String)
                ' PublicRecord holds a count as text. Any string is accepted, so a non-numeric
                ' value such as "N/A" is stored and serialized just as a number would be.
                SetFieldValue(Of String)(m_PublicRecord, value, "PublicRecord", True)
            End Set
        End Property

        ''' <summary>
        ''' üOpen Trade Date ‚
        ''' </summary>
        Public Property OpenTradeDate As String
            Get
                Return m_OpenTradeDate
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OpenTradeDate, value, "OpenTradeDate", True)
            End Set
        End Property

        ''' <summary>
        ''' üCollection Items ‚
        ''' </summary>
        Public Property CollectionItems As String
            Get
                Return m_CollectionItems
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CollectionItems, value, "CollectionItems", True)
            End Set
        End Property

        ''' <summary>
        ''' üLatest Trade Date ‚
        ''' </summary>
        Public Property LatestTradeDate As String
            Get
                Return m_LatestTradeDate
            End Get
            Set(value As String)
                ' OpenTradeDate and LatestTradeDate are separate strings; nothing orders them or
                ' checks that one is not later than the other.
                SetFieldValue(Of String)(m_LatestTradeDate, value, "LatestTradeDate", True)
            End Set
        End Property

        ''' <summary>
        ''' üHigh Credit ‚
        ''' </summary>
        Public Property HighCredit As String
            Get
                Return m_HighCredit
            End Get
            Set(value As String)
                ' HighCredit is a field of its own and is not tied to RevolvingHighCredit,
                ' OpenHighCredit, InstallmentHighCredit or TotalHighCredit. Setting one of them
                ' leaves the others as they were.
                SetFieldValue(Of String)(m_HighCredit, value, "HighCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' üFile Activity Date ‚
        ''' </summary>
        Public Property FileActivityDate As String
            Get
                Return m_FileActivityDate
            End Get
            Set(value As String)
                ' A getter can return an empty string for two reasons: the value was never set, or
                ' it was blank, omitted on writing and restored as empty after a read. Callers
                ' cannot tell these two cases apart.
                SetFieldValue(Of String)(m_FileActivityDate, value, "FileActivityDate", True)
            End Set
        End Property

        ''' <summary>
        ''' üTotal Trade Lines ‚
        ''' </summary>
        Public Property TotalTradeLines As String
            Get
                Return m_TotalTradeLines
            End Get
            Set(value As String)
                ' TotalTradeLines is not derived from RevolvingNumOf, OpenNumOf or
                ' InstallmentNumOf. For example, with those set to "3", "1" and "2", it still
                ' returns whatever was last assigned, which may be an empty string.
                SetFieldValue(Of String)(m_TotalTradeLines, value, "TotalTradeLines", True)
            End Set
        End Property

        ''' <summary>
        ''' üAccount Status ‚
        ''' </summary>
        Public Property AccountStatus As String
            Get
                Return m_AccountStatus
            End Get
            Set(value As String)
                ' AccountStatus, NoStatus and StatusNotKnown are three independent fields. Filling
                ' one does not clear or fill the others, so more than one can be set at once.
                SetFieldValue(Of String)(m_AccountStatus, value, "AccountStatus", True)
            End Set
        End Property

        ''' <summary>
        ''' üCurrent ‚
        ''' </summary>
        Public Property Current As String
            Get
                Return m_Current
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Current, value, "Current", True)
            End Set
        End Property

        ''' <summary>
        ''' üHistory Delinq ‚
        ''' </summary>
        Public Property HistoryDelinq As String
            Get
                Return m_HistoryDelinq
            End Get
            Set(value As String)
                ' HistoryDelinq and Current are stored side by side but never compared; a caller
                ' reading both gets exactly the two strings that were set.
                SetFieldValue(Of String)(m_HistoryDelinq, value, "HistoryDelinq", True)
            End Set
        End Property

        ''' <summary>
        ''' üDescription ‚
        ''' </summary>
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                ' Description is free text. Content made only of spaces, tabs or line breaks
                ' counts as blank under String.IsNullOrWhiteSpace and is dropped when the object
                ' is serialized.
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' 	Account status code: Do not have payment status code
        ''' </summary>
        Public Property NoStatus As String
            Get
                Return m_NoStatus
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_NoStatus, value, "NoStatus", True)
            End Set
        End Property

        ''' <summary>
        ''' üMay or may not appear on bureau report ’
        ''' </summary>
        Public Property StatusNotKnown As String
            Get
                Return m_StatusNotKnown
            End Get
            Set(value As String)
                ' The stored value is not normalized. Leading or trailing spaces around a
                ' non-blank value such as " X " are kept, returned and serialized as given.
                SetFieldValue(Of String)(m_StatusNotKnown, value, "StatusNotKnown", True)
            End Set
        End Property

        ''' <summary>
        ''' üRevolving Num Of ‚
        ''' </summary>
        Public Property RevolvingNumOf As String
            Get
                ' RevolvingNumOf opens the first of four parallel groups (Revolving, Open,
                ' Installment and Total). Each group has NumOf, HighCredit, Owed and PastDue
                ' properties built the same way.
                Return m_RevolvingNumOf
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RevolvingNumOf, value, "RevolvingNumOf", True)
            End Set
        End Property

        ''' <summary>
        ''' üRevolving High Credit ‚
        ''' </summary>
        Public Property RevolvingHighCredit As String
            Get
                Return m_RevolvingHighCredit
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RevolvingHighCredit, value, "RevolvingHighCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' üRevolving Owed ‚
        ''' </summary>
        Public Property RevolvingOwed As String
            Get
                Return m_RevolvingOwed
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RevolvingOwed, value, "RevolvingOwed", True)
            End Set
        End Property

        ''' <summary>
        ''' üRevolving Past Due ‚
        ''' </summary>
        Public Property RevolvingPastDue As String
            Get
                Return m_RevolvingPastDue
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RevolvingPastDue, value, "RevolvingPastDue", True)
            End Set
        End Property

        ''' <summary>
        ''' üOpen Num Of ‚
        ''' </summary>
        Public Property OpenNumOf As String
            Get
                Return m_OpenNumOf
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OpenNumOf, value, "OpenNumOf", True)
            End Set
        End Property

        ''' <summary>
        ''' üOpen High Credit ‚
        ''' </summary>
        Public Property OpenHighCredit As String
            Get
                Return m_OpenHighCredit
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OpenHighCredit, value, "OpenHighCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' üOpen Owed ‚
        ''' </summary>
        Public Property OpenOwed As String
            Get
                Return m_OpenOwed
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OpenOwed, value, "OpenOwed", True)
            End Set
        End Property

        ''' <summary>
        ''' üOpen Past Due ‚
        ''' </summary>
        Public Property OpenPastDue As String
            Get
                Return m_OpenPastDue
            End Get
            Set(value As String)
                ' The PastDue fields hold amounts as text, so "0" and "0.00" are different stored
                ' values and both are written out, while "" is not.
                SetFieldValue(Of String)(m_OpenPastDue, value, "OpenPastDue", True)
            End Set
        End Property

        ''' <summary>
        ''' üInstallment Num Of ‚
        ''' </summary>
        Public Property InstallmentNumOf As String
            Get
                Return m_InstallmentNumOf
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_InstallmentNumOf, value, "InstallmentNumOf", True)
            End Set
        End Property

        ''' <summary>
        ''' üInstallment High Credit ‚
        ''' </summary>
        Public Property InstallmentHighCredit As String
            Get
                Return m_InstallmentHighCredit
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_InstallmentHighCredit, value, "InstallmentHighCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' üInstallment Owed ‚
        ''' </summary>
        Public Property InstallmentOwed As String
            Get
                Return m_InstallmentOwed
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_InstallmentOwed, value, "InstallmentOwed", True)
            End Set
        End Property

        ''' <summary>
        ''' üInstallment Past Due ‚
        ''' </summary>
        Public Property InstallmentPastDue As String
            Get
                Return m_InstallmentPastDue
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_InstallmentPastDue, value, "InstallmentPastDue", True)
            End Set
        End Property

        ''' <summary>
        ''' üTotal Num Of ‚
        ''' </summary>
        Public Property TotalNumOf As String
            Get
                Return m_TotalNumOf
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TotalNumOf, value, "TotalNumOf", True)
            End Set
        End Property

        ''' <summary>
        ''' üTotal High Credit ‚
        ''' </summary>
        Public Property TotalHighCredit As String
            Get
                Return m_TotalHighCredit
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TotalHighCredit, value, "TotalHighCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' üTotal Owed ‚
        ''' </summary>
        Public Property TotalOwed As String
            Get
                Return m_TotalOwed
            End Get
            Set(value As String)
                ' TotalOwed is set on its own. With RevolvingOwed "100", OpenOwed "" and
                ' InstallmentOwed "50", it still holds only what was assigned to it; no sum of 150
                ' is produced anywhere in this class.
                SetFieldValue(Of String)(m_TotalOwed, value, "TotalOwed", True)
            End Set
        End Property

        ''' <summary>
        ''' üTotal Past Due ‚
        ''' </summary>
        Public Property TotalPastDue As String
            Get
                Return m_TotalPastDue
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TotalPastDue, value, "TotalPastDue", True)
            End Set
        End Property

        ''' <summary>
        ''' üInquiry Alert ‚
        ''' </summary>
        Public Property InquiryAlert As String
            Get
                ' InquiryAlert is the last field and closes both callback lists below. A field
                ' added after it needs its own line in OnSerializingMethod and in
                ' OnSerializedMethod.
                Return m_InquiryAlert
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_InquiryAlert, value, "InquiryAlert", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs before the serializer writes this object. EmitDefaultValue:=False omits a String
        ''' member only when it is Nothing, so without this step an empty or whitespace value would
        ''' be written as an empty element. While this method and OnSerializedMethod bracket the
        ''' write, getters return Nothing for those fields.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a Bankruptcies value of "2" is written, while "" or "  " becomes Nothing
            ' and is omitted. A value of "0" is not whitespace, so it is still written.
            If (String.IsNullOrWhiteSpace(Me.m_Bankruptcies)) Then m_Bankruptcies = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_FileEstablishedDate)) Then m_FileEstablishedDate = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_PublicRecord)) Then m_PublicRecord = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_OpenTradeDate)) Then m_OpenTradeDate = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_CollectionItems)) Then m_CollectionItems = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_LatestTradeDate)) Then m_LatestTradeDate = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_HighCredit)) Then m_HighCredit = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_FileActivityDate)) Then m_FileActivityDate = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_TotalTradeLines)) Then m_TotalTradeLines = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_AccountStatus)) Then m_AccountStatus = Nothing
            ' IsNullOrWhiteSpace also matches Nothing, so a field that already holds Nothing, for
            ' instance one assigned directly by a subclass, simply stays Nothing here.
            If (String.IsNullOrWhiteSpace(Me.m_Current)) Then m_Current = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_HistoryDelinq)) Then m_HistoryDelinq = Nothing
            ' A Description of a single tab character counts as whitespace and is cleared here.
            ' The tab is not kept and comes back as an empty string once OnSerializedMethod runs.
            If (String.IsNullOrWhiteSpace(Me.m_Description)) Then m_Description = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_NoStatus)) Then m_NoStatus = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_StatusNotKnown)) Then m_StatusNotKnown = Nothing
            ' The four groups are blanked field by field, so a group can be written only in part;
            ' for example, RevolvingOwed may be present while RevolvingPastDue is omitted.
            If (String.IsNullOrWhiteSpace(Me.m_RevolvingNumOf)) Then m_RevolvingNumOf = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_RevolvingHighCredit)) Then m_RevolvingHighCredit = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_RevolvingOwed)) Then m_RevolvingOwed = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_RevolvingPastDue)) Then m_RevolvingPastDue = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_OpenNumOf)) Then m_OpenNumOf = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_OpenHighCredit)) Then m_OpenHighCredit = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_OpenOwed)) Then m_OpenOwed = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_OpenPastDue)) Then m_OpenPastDue = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_InstallmentNumOf)) Then m_InstallmentNumOf = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_InstallmentHighCredit)) Then m_InstallmentHighCredit = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_InstallmentOwed)) Then m_InstallmentOwed = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_InstallmentPastDue)) Then m_InstallmentPastDue = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_TotalNumOf)) Then m_TotalNumOf = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_TotalHighCredit)) Then m_TotalHighCredit = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_TotalOwed)) Then m_TotalOwed = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_TotalPastDue)) Then m_TotalPastDue = Nothing
            ' This list names all thirty-two fields once each, and OnSerializedMethod lists the
            ' same thirty-two. A field missing from either list breaks the
            ' blank-to-Nothing-to-empty cycle for that field.
            If (String.IsNullOrWhiteSpace(Me.m_InquiryAlert)) Then m_InquiryAlert = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the write finishes and turns every Nothing back into String.Empty. It cannot
        ''' tell an original empty string from original whitespace, so both come back as an empty
        ''' string and whitespace-only values change.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Only a field holding Nothing is replaced. Fields that still hold text were not
            ' touched by OnSerializingMethod and are left as they are.
            If (m_Bankruptcies Is Nothing) Then m_Bankruptcies = String.Empty
            If (m_FileEstablishedDate Is Nothing) Then m_FileEstablishedDate = String.Empty
            If (m_PublicRecord Is Nothing) Then m_PublicRecord = String.Empty
            If (m_OpenTradeDate Is Nothing) Then m_OpenTradeDate = String.Empty
            If (m_CollectionItems Is Nothing) Then m_CollectionItems = String.Empty
            If (m_LatestTradeDate Is Nothing) Then m_LatestTradeDate = String.Empty
            If (m_HighCredit Is Nothing) Then m_HighCredit = String.Empty
            If (m_FileActivityDate Is Nothing) Then m_FileActivityDate = String.Empty
            If (m_TotalTradeLines Is Nothing) Then m_TotalTradeLines = String.Empty
            If (m_AccountStatus Is Nothing) Then m_AccountStatus = String.Empty
            If (m_Current Is Nothing) Then m_Current = String.Empty
            If (m_HistoryDelinq Is Nothing) Then m_HistoryDelinq = String.Empty
            If (m_Description Is Nothing) Then m_Description = String.Empty
            If (m_NoStatus Is Nothing) Then m_NoStatus = String.Empty
            If (m_StatusNotKnown Is Nothing) Then m_StatusNotKnown = String.Empty
            If (m_RevolvingNumOf Is Nothing) Then m_RevolvingNumOf = String.Empty
            If (m_RevolvingHighCredit Is Nothing) Then m_RevolvingHighCredit = String.Empty
            If (m_RevolvingOwed Is Nothing) Then m_RevolvingOwed = String.Empty
            If (m_RevolvingPastDue Is Nothing) Then m_RevolvingPastDue = String.Empty
            If (m_OpenNumOf Is Nothing) Then m_OpenNumOf = String.Empty
            If (m_OpenHighCredit Is Nothing) Then m_OpenHighCredit = String.Empty
            If (m_OpenOwed Is Nothing) Then m_OpenOwed = String.Empty
            If (m_OpenPastDue Is Nothing) Then m_OpenPastDue = String.Empty
            If (m_InstallmentNumOf Is Nothing) Then m_InstallmentNumOf = String.Empty
            If (m_InstallmentHighCredit Is Nothing) Then m_InstallmentHighCredit = String.Empty
            If (m_InstallmentOwed Is Nothing) Then m_InstallmentOwed = String.Empty
            If (m_InstallmentPastDue Is Nothing) Then m_InstallmentPastDue = String.Empty
            If (m_TotalNumOf Is Nothing) Then m_TotalNumOf = String.Empty
            If (m_TotalHighCredit Is Nothing) Then m_TotalHighCredit = String.Empty
            If (m_TotalOwed Is Nothing) Then m_TotalOwed = String.Empty
            If (m_TotalPastDue Is Nothing) Then m_TotalPastDue = String.Empty
            ' This ends the same thirty-two-field list as OnSerializingMethod, in the same order.
            If (m_InquiryAlert Is Nothing) Then m_InquiryAlert = String.Empty
        End Sub
        ''' <summary>
        ''' Runs after the object is read. The serializer does not run the field initializers, so
        ''' each member missing from the input, including every blank field left out when written,
        ''' starts as Nothing. Reusing OnSerializedMethod gives those fields the same empty-string
        ''' default that a newly constructed object has.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Calling the OnSerialized handler directly lets both paths share one null-to-empty
            ' list, so new fields need updating in only one place for these two callbacks.
            OnSerializedMethod(context)
        End Sub
    End Class
End Namespace
