' Holds one coverage issue on a claim feature as a record that is mapped field by field to table
' columns through DataField attributes and to a data contract through DataMember attributes. Every
' settable property sends its writes through the inherited SetFieldValue with its own name.
' Status, Denied, Cleared and Pending are computed on read from the user id fields and Level.
' Three serialization hooks share the Description and date fields: before writing, blank values
' become Nothing, and after writing and after reading, Nothing becomes empty again, so code using
' a live instance sees String.Empty and empty dates.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Notes
Imports System.Runtime.Serialization

Namespace Objects.Claims

    ''' <summary>
    ''' The four column names after the table name repeat the DataField names of the first four
    ''' fields, claimcontrol_id through claimcoverageissue_num.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="ClaimCoverageIssue", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimCoverageIssue", "", "claimcontrol_id",
                                                               "claimant_num",
                                                               "claimfeature_num",
                                                               "claimcoverageissue_num")>
    Public Class ClaimCoverageIssue
        Inherits InsObject

#Region "Constructors"

        ''' <summary>
        ''' Only Description gets a starting value here; the user name strings stay Nothing until
        ''' they are set, and none of the serialization hooks touch them.
        ''' </summary>
        Sub New()
            m_Description = String.Empty
        End Sub

#End Region

#Region "Fields"

        ''' <summary>
        ''' With EmitDefaultValue set to False, an Integer of 0 is left out of the serialized output
        ''' and reads back as 0, so an omitted value and a zero cannot be told apart.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        <DataField("claimcoverageissue_num"), DataMember(Name:="ClaimCoverageIssueNum", EmitDefaultValue:=False)>
        Protected m_ClaimCoverageIssueNum As Integer

        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("note_id_1"), DataMember(Name:="NoteId1", EmitDefaultValue:=False)>
        Protected m_NoteId1 As Integer

        ''' <summary>
        ''' There is no DataField here, so NoteStruct1 travels in the data contract but is not
        ''' mapped to a column, unlike NoteId1 above it.
        ''' </summary>
        <DataMember(Name:="NoteStruct1", EmitDefaultValue:=False)>
        Protected m_NoteStruct1 As NoteKeyStruct

        <DataField("note_id_2"), DataMember(Name:="NoteId2", EmitDefaultValue:=False)>
        Protected m_NoteId2 As Integer

        <DataMember(Name:="NoteStruct2", EmitDefaultValue:=False)>
        Protected m_NoteStruct2 As NoteKeyStruct

        ''' <summary>
        ''' Level changes how Cleared is decided: at Level 1 only the second clearing user counts.
        ''' </summary>
        <DataField("level"), DataMember(Name:="Level", EmitDefaultValue:=False)>
        Protected m_Level As Byte

        <DataField("cleared_users_id_1"), DataMember(Name:="ClearedUsersId1", EmitDefaultValue:=False)>
        Protected m_ClearedUsersId1 As Integer

        ''' <summary>
        ''' Like the note structs, the user names have no DataField and exist only in the data
        ''' contract; only the matching ids map to columns.
        ''' </summary>
        <DataMember(Name:="ClearedUserName1", EmitDefaultValue:=False)>
        Protected m_ClearedUserName1 As String

        <DataField("cleared_users_id_2"), DataMember(Name:="ClearedUsersId2", EmitDefaultValue:=False)>
        Protected m_ClearedUsersId2 As Integer

        <DataMember(Name:="ClearedUserName2", EmitDefaultValue:=False)>
        Protected m_ClearedUserName2 As String

        <DataField("cleared_date_1"), DataMember(Name:="ClearedDate1", EmitDefaultValue:=False)>
        Protected m_ClearedDate1 As InsDateTime

        <DataField("cleared_date_2"), DataMember(Name:="ClearedDate2", EmitDefaultValue:=False)>
        Protected m_ClearedDate2 As InsDateTime

        <DataField("denied_users_id"), DataMember(Name:="DeniedUsersId", EmitDefaultValue:=False)>
        Protected m_DeniedUsersId As Integer

        <DataMember(Name:="DeniedUserName", EmitDefaultValue:=False)>
        Protected m_DeniedUserName As String

        <DataField("denied_date"), DataMember(Name:="DeniedDate", EmitDefaultValue:=False)>
        Protected m_DeniedDate As InsDateTime

        <DataField("notestype_id"), DataMember(Name:="NotesTypeId", EmitDefaultValue:=False)>
        Protected m_NotesTypeId As Integer

        <DataField("last_modified_date", True), DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As InsDateTime

#End Region

#Region "Properties"

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' The property name is passed as a literal string that the compiler does not
                ' check, so renaming a property means updating this text by hand.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum")
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum")
            End Set
        End Property

        Public Property ClaimCoverageIssueNum As Integer
            Get
                Return m_ClaimCoverageIssueNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimCoverageIssueNum, value, "ClaimCoverageIssueNum")
            End Set
        End Property

        ''' <summary>
        ''' Denied is tested before Cleared, so an issue with both a denying and a clearing user
        ''' reports Denied; for example, DeniedUsersId 5 and ClearedUsersId1 7 give "Denied".
        ''' </summary>
        Public ReadOnly Property Status As String
            Get
                If Denied Then Return "Denied"
                If Cleared Then Return "Cleared"
                Return "Pending"
            End Get
        End Property
        Public ReadOnly Property Denied As Boolean
            Get
                ' Only an id above zero counts as set, so 0 or a negative id means no denial.
                Return DeniedUsersId > 0
            End Get
        End Property
        Public ReadOnly Property Cleared As Boolean
            Get
                ' At Level 1 the first clearing alone is not enough. ClearedUsersId1 12 with
                ' ClearedUsersId2 0 leaves Cleared False and Status "Pending", while the same ids
                ' at any other level give "Cleared".
                If Level = 1 Then Return ClearedUsersId2 > 0
                Return ClearedUsersId1 > 0 OrElse ClearedUsersId2 > 0
            End Get
        End Property
        Public ReadOnly Property Pending As Boolean
            Get
                ' Denied and Cleared can both be True at once; Pending is True only when neither
                ' is, which matches the "Pending" branch of Status.
                Return Not Cleared AndAlso Not Denied
            End Get
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        Public Property NoteId1 As Integer
            Get
                Return m_NoteId1
            End Get
            Set(value As Integer)
                SetFieldValue(m_NoteId1, value, "NoteId1")
            End Set
        End Property

        Public Property NoteStruct1 As NoteKeyStruct
            Get
                Return m_NoteStruct1
            End Get
            Set(value As NoteKeyStruct)
                SetFieldValue(m_NoteStruct1, value, "NoteStruct1")
            End Set
        End Property

        Public Property NoteId2 As Integer
            Get
                Return m_NoteId2
            End Get
            Set(value As Integer)
                SetFieldValue(m_NoteId2, value, "NoteId2")
            End Set
        End Property

        Public Property NoteStruct2 As NoteKeyStruct
            Get
                Return m_NoteStruct2
            End Get
            Set(value As NoteKeyStruct)
                SetFieldValue(m_NoteStruct2, value, "NoteStruct2")
            End Set
        End Property

        Public Property Level As Byte
            Get
                Return m_Level
            End Get
            Set(value As Byte)
                SetFieldValue(m_Level, value, "Level")
            End Set
        End Property

        Public Property ClearedUsersId1 As Integer
            Get
                Return m_ClearedUsersId1
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClearedUsersId1, value, "ClearedUsersId1")
            End Set
        End Property

        Public Property ClearedUserName1 As String
            Get
                Return m_ClearedUserName1
            End Get
            Set(value As String)
                SetFieldValue(m_ClearedUserName1, value, "ClearedUserName1")
            End Set
        End Property

        Public Property ClearedUsersId2 As Integer
            Get
                Return m_ClearedUsersId2
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClearedUsersId2, value, "ClearedUsersId2")
            End Set
        End Property

        Public Property ClearedUserName2 As String
            Get
                Return m_ClearedUserName2
            End Get
            Set(value As String)
                SetFieldValue(m_ClearedUserName2, value, "ClearedUserName2")
            End Set
        End Property

        Public Property ClearedDate1 As InsDateTime
            Get
                Return m_ClearedDate1
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ClearedDate1, value, "ClearedDate1")
            End Set
        End Property

        Public Property ClearedDate2 As InsDateTime
            Get
                Return m_ClearedDate2
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ClearedDate2, value, "ClearedDate2")
            End Set
        End Property

        Public Property DeniedUsersId As Integer
            Get
                Return m_DeniedUsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DeniedUsersId, value, "DeniedUsersId")
            End Set
        End Property

        Public Property DeniedUserName As String
            Get
                Return m_DeniedUserName
            End Get
            Set(value As String)
                SetFieldValue(m_DeniedUserName, value, "DeniedUserName")
            End Set
        End Property

        Public Property DeniedDate As InsDateTime
            Get
                Return m_DeniedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DeniedDate, value, "DeniedDate")
            End Set
        End Property

        Public Property NotesTypeId As Integer
            Get
                Return m_NotesTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NotesTypeId, value, "NotesTypeId")
            End Set
        End Property

        Public Property LastModifiedDate As InsDateTime
            Get
                Return m_LastModifiedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate")
            End Set
        End Property

#End Region

#Region "Serialization"

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank strings are set to Nothing so that EmitDefaultValue:=False drops them from the
            ' output; a Description of three spaces is therefore not written at all.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' Empty dates are moved to their Nothing state before writing and back to empty
            ' afterwards, so this hook and OnSerializedMethod must stay in step field for field.
            If m_ClearedDate1.IsEmpty Then m_ClearedDate1.SetToNothing()
            If m_ClearedDate2.IsEmpty Then m_ClearedDate2.SetToNothing()
            If m_DeniedDate.IsEmpty Then m_DeniedDate.SetToNothing()
        End Sub
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the live object after writing; a whitespace-only Description comes back as
            ' String.Empty, not as its original spaces.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ClearedDate1.IsNothing Then m_ClearedDate1.SetToEmpty()
            If m_ClearedDate2.IsNothing Then m_ClearedDate2.SetToEmpty()
            If m_DeniedDate.IsNothing Then m_DeniedDate.SetToEmpty()
        End Sub
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The data contract serializer does not run the constructor, so a Description absent
            ' from the input arrives as Nothing and is set to String.Empty here, matching what New
            ' gives.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ClearedDate1.IsNothing Then m_ClearedDate1.SetToEmpty()
            If m_ClearedDate2.IsNothing Then m_ClearedDate2.SetToEmpty()
            If m_DeniedDate.IsNothing Then m_DeniedDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
