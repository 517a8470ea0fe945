' Represents one item under a feature default, linked to its parent by FeatureDefaultID (the
' claimftrdefault_id column, which is also the last DataTable argument). It carries coverage and
' subcoverage codes, descriptions, a display index and a Delete flag. Every property sets through
' SetFieldValue with its own property name. Four description strings follow a fixed serialization
' cycle: blanks are set to Nothing before writing so they are omitted, and String.Empty is
' restored after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Feature
    ''' <summary>
    ''' ClaimFtrDefaultItem from connection_company
    ''' </summary>
    <DataContract(Name:="ClaimFeatureDefaultItem", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataFieldMissing("added_date", "pcadded_date")>
    <DataTable("connection_company", "ClaimFtrDefaultItem", "claimftrdefaultitem_id", "claimftrdefaultitem_id", "claimftrdefault_id")> _
    Public Class FeatureDefaultItem
        Inherits InsObject

        ''' <summary>
        ''' The DataMember name FeatureDefaultitemID is the wire key; the field spelling
        ''' m_FeatureDefaultItemID differs in case and does not affect the serialized form.
        ''' </summary>
        <DataField("claimftrdefaultitem_id"), DataMember(Name:="FeatureDefaultitemID", EmitDefaultValue:=False)> _
        Protected m_FeatureDefaultItemID As Integer
        <DataField("claimftrdefault_id"), DataMember(Name:="FeatureDefaultID", EmitDefaultValue:=False)> _
        Protected m_FeatureDefaultID As Integer
        ''' <summary>
        ''' CoverageCodeID and SubCoveragecodeID are plain Integers; 0 is the default and, with
        ''' EmitDefaultValue False, is not written.
        ''' </summary>
        <DataField("coveragecode_id"), DataMember(Name:="CoverageCodeID", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeID As Integer
        <DataField("subcoveragecode_id"), DataMember(Name:="SubCoveragecodeID", EmitDefaultValue:=False)> _
        Protected m_SubCoveragecodeID As Integer
        <DataField("coverage_dscr"), DataMember(Name:="CoverageDscr", EmitDefaultValue:=False)> _
        Protected m_CoverageDscr As String
        <DataField("subcoverage_dscr"), DataMember(Name:="SubcoverageDscr", EmitDefaultValue:=False)> _
        Protected m_SubcoverageDscr As String
        ''' <summary>
        ''' dscr, companystatelob_id, companystatelob_dscr and indexdisplay pass a second True
        ''' argument to DataField, which the id and coverage columns above do not.
        ''' </summary>
        <DataField("dscr", True), DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
        Protected m_Dscr As String
        <DataField("companystatelob_id", True), DataMember(Name:="CompanystatelobID", EmitDefaultValue:=False)> _
        Protected m_CompanystatelobID As Integer
        <DataField("companystatelob_dscr", True), DataMember(Name:="CompanystatelobDscr", EmitDefaultValue:=False)> _
        Protected m_CompanystatelobDscr As String
        ''' <summary>
        ''' IndexDisplay is an Integer, so a value of 0 is omitted from the written data and read
        ''' back as 0.
        ''' </summary>
        <DataField("indexdisplay", True), DataMember(Name:="IndexDisplay", EmitDefaultValue:=False)> _
        Protected m_IndexDisplay As Integer
        ''' <summary>
        ''' Delete has a DataMember but no DataField, so it travels with the object without a column
        ''' name; False is its default and is not written.
        ''' </summary>
        <DataMember(Name:="Delete", EmitDefaultValue:=False)> _
            Protected m_Delete As Boolean

        ''' <summary>
        ''' Creates a new instance of the FeatureDefaultItem class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        Public Property FeatureDefaultitemID As Integer
            Get
                Return m_FeatureDefaultItemID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FeatureDefaultItemID, value, "FeatureDefaultitemID")
            End Set
        End Property

        Public Property FeatureDefaultID As Integer
            Get
                Return m_FeatureDefaultID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FeatureDefaultID, value, "FeatureDefaultID")
            End Set
        End Property

        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageCodeID, value, "CoverageCodeId")
            End Set
        End Property

        Public Property SubCoveragecodeID As Integer
            Get
                Return m_SubCoveragecodeID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SubCoveragecodeID, value, "SubCoveragecodeID")
            End Set
        End Property

        Public Property CoverageDscr As String
            Get
                Return m_CoverageDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageDscr, value, "CoverageDscr")
            End Set
        End Property

        Public Property SubcoverageDscr As String
            Get
                Return m_SubcoverageDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SubcoverageDscr, value, "SubcoverageDscr")
            End Set
        End Property

        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Dscr, value, "Dscr")
            End Set
        End Property

        Public Property CompanystatelobID As Integer
            Get
                Return m_CompanystatelobID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanystatelobID, value, "CompanystatelobID")
            End Set
        End Property

        Public Property CompanystatelobDscr As String
            Get
                Return m_CompanystatelobDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanystatelobDscr, value, "CompanystatelobDscr")
            End Set
        End Property

        Public Property IndexDisplay As Integer
            Get
                Return m_IndexDisplay
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_IndexDisplay, value, "IndexDisplay")
            End Set
        End Property

        Public Property Delete As Boolean
            Get
                Return m_Delete
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Delete, value, "Delete")
            End Set
        End Property

        ''' <summary>
        ''' Called when we serialize this class is putting data on the wire.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each of the four strings is set to Nothing when it is Nothing, empty or whitespace;
            ' with EmitDefaultValue False, a CoverageDscr of " ", for example, is then left out of
            ' the written data.
            If (String.IsNullOrWhiteSpace(m_CoverageDscr)) Then m_CoverageDscr = Nothing
            If (String.IsNullOrWhiteSpace(m_SubcoverageDscr)) Then m_SubcoverageDscr = Nothing
            If (String.IsNullOrWhiteSpace(m_Dscr)) Then m_Dscr = Nothing
            If (String.IsNullOrWhiteSpace(m_CompanystatelobDscr)) Then m_CompanystatelobDscr = Nothing
        End Sub

        ''' <summary>
        ''' Called after this class has been serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Restores String.Empty on the live object after writing, so a field that held " "
            ' before serialization holds "" afterwards, not its old value.
            If (m_CoverageDscr Is Nothing) Then m_CoverageDscr = String.Empty
            If (m_SubcoverageDscr Is Nothing) Then m_SubcoverageDscr = String.Empty
            If (m_Dscr Is Nothing) Then m_Dscr = String.Empty
            If (m_CompanystatelobDscr Is Nothing) Then m_CompanystatelobDscr = String.Empty

        End Sub
        ''' <summary>
        ''' Called after this class has been deserialized.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' These fields have no initializers and a DataContract read skips constructors, so
            ' omitted strings arrive as Nothing and are set to String.Empty here; a newly
            ' constructed item, by contrast, starts with Nothing in all four.
            If (m_CoverageDscr Is Nothing) Then m_CoverageDscr = String.Empty
            If (m_SubcoverageDscr Is Nothing) Then m_SubcoverageDscr = String.Empty
            If (m_Dscr Is Nothing) Then m_Dscr = String.Empty
            If (m_CompanystatelobDscr Is Nothing) Then m_CompanystatelobDscr = String.Empty

        End Sub
    End Class

End Namespace
