' Represents a notes attach level row with its id and two claims display flags. After a
' constructor hands the row to the base class, the override reads these three columns. ToString
' returns the inherited Description, so lists and bound controls show the text rather than the
' type name.
Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class NotesAttachLevel
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="NotesAttachLevelId")> Private m_NotesAttachLevelId As Integer
        <DataMember(Name:="DisplayForClaimsAdd")> Private m_DisplayForClaimsAdd As Boolean
        <DataMember(Name:="DisplayForClaimsFilter")> Private m_DisplayForClaimsFilter As Boolean


#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            NotesAttachLevelId = dr("notesattachlevel_id")
            ' Convert.ToBoolean accepts Boolean values, numbers (0 is False, any other value True)
            ' and "True"/"False" strings. DBNull throws InvalidCastException, so both flag columns
            ' must be non-null.
            DisplayForClaimsAdd = Convert.ToBoolean(dr("display_for_claims_add"))
            DisplayForClaimsFilter = Convert.ToBoolean(dr("display_for_claims_filter"))
        End Sub

        ''' <summary>
        ''' Returns Description unchanged, so two levels with the same text print alike; use
        ''' NotesAttachLevelId to tell them apart.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Description
        End Function

#End Region

#Region "Public properties"

        Public Property NotesAttachLevelId() As Integer
            Get
                Return m_NotesAttachLevelId
            End Get
            Set(ByVal value As Integer)
                m_NotesAttachLevelId = value
            End Set
        End Property
        Public Property DisplayForClaimsAdd() As Boolean
            Get
                Return m_DisplayForClaimsAdd
            End Get
            Set(ByVal value As Boolean)
                m_DisplayForClaimsAdd = value
            End Set
        End Property
        Public Property DisplayForClaimsFilter() As Boolean
            Get
                Return m_DisplayForClaimsFilter
            End Get
            Set(ByVal value As Boolean)
                m_DisplayForClaimsFilter = value
            End Set
        End Property
#End Region

    End Class

End Namespace
