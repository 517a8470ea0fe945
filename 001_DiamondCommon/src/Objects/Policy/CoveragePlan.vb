' Maps a coverage plan record, identified by its own coverageplan_id rather than by a policy
' image, to a data contract with version, description, agency, user and last-saved-date fields.
' Each property reads its backing field and writes through the inherited SetFieldValue. The
' constructor and serialization callbacks keep the description non-null in memory. They switch an
' empty last-saved date to InsDateTime's nothing state only while the object is written.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Unlike the policy detail tables, the third argument is coverageplan_id and the key list
    ''' contains only that column.
    ''' </summary>
    <DataTable("Connection_Company", "CoveragePlan", "coverageplan_id", New String() {"coverageplan_id"})>
    <Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CoveragePlan
        Inherits InsObject

        Public Sub New()

            m_Description = String.Empty

        End Sub

        ''' <summary>
        ''' Integer members are written only when non-zero because of EmitDefaultValue False; after
        ''' a round trip, an unset id and zero look the same.
        ''' </summary>
        <DataField("coverageplan_id")> _
        <DataMember(Name:="CoveragePlanId", EmitDefaultValue:=False)> _
         Protected m_CoveragePlanId As Integer

        Public Property CoveragePlanId() As Integer
            Get
                Return m_CoveragePlanId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CoveragePlanId, value, "CoveragePlanId", True)
            End Set
        End Property

        <DataField("version_id")> _
         <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
         Protected m_VersionId As Integer

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
         Protected m_Description As String

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        <DataField("agency_id")> _
         <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
         Protected m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Private, unlike the sibling fields, so derived classes must use the UsersId property.
        ''' </summary>
        <DataField("users_id")> _
         <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
         Private m_UsersId As Integer

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        <DataField("last_saved_date")> _
         <DataMember(Name:="LastSavedDate", EmitDefaultValue:=False)> _
         Protected m_LastSavedDate As InsDateTime

        Public Property LastSavedDate() As InsDateTime
            Get
                Return m_LastSavedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LastSavedDate, value, "LastSavedDate", True)
            End Set
        End Property

#Region " BEGIN ALL STRING HEADER "


        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank or whitespace-only description becomes Nothing and an empty date is set to
            ' its nothing state, so neither is written.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If m_LastSavedDate.IsEmpty() Then
                m_LastSavedDate.SetToNothing()
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Undoes the pre-write changes, so the live object again has a non-null description
            ' and an empty rather than nothing date.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_LastSavedDate.IsNothing() Then
                m_LastSavedDate.SetToEmpty()
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Repeats that restoration for objects just read, since New is not run during
            ' deserialization and an omitted member leaves the description Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_LastSavedDate.IsNothing() Then
                m_LastSavedDate.SetToEmpty()
            End If

        End Sub

#End Region

    End Class

End Namespace
