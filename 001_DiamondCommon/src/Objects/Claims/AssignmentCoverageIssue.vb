' Holds one claim assignment's coverage-issue flags as a data-contract object mapped to a table
' keyed by claimassignment_id. Each field carries both a DataField column name and a DataMember
' wire name. Every public setter passes the new value, the property name and True to the inherited
' SetFieldValue instead of writing the field itself. The three serialization hooks are empty, so
' fields are written exactly as held.
Imports System.Runtime.Serialization

Namespace Objects.Claims
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AssignmentCoverageIssue")> _
    <Attributes.DataTable("connection_company", "ClaimAssignmentCoverageIssue", "", New String() {"claimassignment_id"})> _
    Public Class AssignmentCoverageIssue
        Inherits Diamond.Common.Objects.InsObject

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

#Region " ClaimAssignmentId "

        ''' <summary>
        ''' This is the only key column named in the class's DataTable attribute, and it matches
        ''' this field's DataField name.
        ''' </summary>
        <Attributes.DataField("claimassignment_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimAssignmentId")> _
        Protected m_ClaimAssignmentId As Integer
        Public Property ClaimAssignmentId() As Integer
            Get
                Return m_ClaimAssignmentId
            End Get
            Set(ByVal value As Integer)
                ' m_ClaimAssignmentId is Protected, so a subclass could write it directly, but
                ' that would skip SetFieldValue. Go through the property instead.
                SetFieldValue(m_ClaimAssignmentId, value, "ClaimAssignmentId", True)
            End Set
        End Property

#End Region

#Region " AnyCoverageIssues "

        ''' <summary>
        ''' With EmitDefaultValue:=False, a False flag is left out of the output. A reader that
        ''' finds it missing gets Boolean's default, False, so the value still survives the round
        ''' trip.
        ''' </summary>
        <Attributes.DataField("any_coverage_issues")> _
        <DataMember(EmitDefaultValue:=False, Name:="AnyCoverageIssues")> _
        Protected m_AnyCoverageIssues As Boolean
        Public Property AnyCoverageIssues() As Boolean
            Get
                Return m_AnyCoverageIssues
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AnyCoverageIssues, value, "AnyCoverageIssues", True)
            End Set
        End Property

#End Region

#Region " NoCoverageIssues "

        ''' <summary>
        ''' This flag is independent of AnyCoverageIssues. Nothing here keeps the two opposite, so
        ''' both can be True or both False.
        ''' </summary>
        <Attributes.DataField("no_coverage_issues")> _
        <DataMember(EmitDefaultValue:=False, Name:="NoCoverageIssues")> _
        Protected m_NoCoverageIssues As Boolean
        Public Property NoCoverageIssues() As Boolean
            Get
                Return m_NoCoverageIssues
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_NoCoverageIssues, value, "NoCoverageIssues", True)
            End Set
        End Property

#End Region

#Region " DoNotFilter "

        <Attributes.DataField("do_not_filter")> _
        <DataMember(EmitDefaultValue:=False, Name:="DoNotFilter")> _
        Protected m_DoNotFilter As Boolean
        Public Property DoNotFilter() As Boolean
            Get
                Return m_DoNotFilter
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DoNotFilter, value, "DoNotFilter", True)
            End Set
        End Property

#End Region

#Region " Serialization PlaceHolders "

        ''' <summary>
        ''' The serializer calls this before writing. It is empty, unlike the hooks in
        ''' AssignmentStructureType that turn blank descriptions into Nothing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
