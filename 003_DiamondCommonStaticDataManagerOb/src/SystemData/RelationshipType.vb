' Lookup entry for a relationship type that adds an integer id, a code and a second description to
' GenericDescriptionSystemObject. The row constructors forward to the base, and the override reads
' relationshiptype_id, code and dscr2, with the last one becoming Description2.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

	<Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class RelationshipType
		Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <DataMember(Name:="RelationshipTypeId")> Private m_RelationshipTypeId As Integer
        <DataMember(Name:="Description2")> Private m_Description2 As String
        <DataMember(Name:="Code")> Private m_Code As String

#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region " Private Methods & Functions "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The id and the two strings treat missing data differently. CInt throws
            ' InvalidCastException on a DBNull id, while ToString on DBNull returns an empty
            ' string, so a null code or dscr2 becomes an empty string rather than Nothing. Callers
            ' testing for Nothing after a database load will never see it.
            RelationshipTypeId = CInt(dr.Item("relationshiptype_id"))
            Code = dr.Item("code").ToString
            Description2 = dr.Item("dscr2").ToString
        End Sub

#End Region

#Region " Public Properties "

        Public Property RelationshipTypeId() As Integer
            Get
                Return m_RelationshipTypeId
            End Get
            Set(ByVal Value As Integer)
                m_RelationshipTypeId = Value
            End Set
        End Property

        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal Value As String)
                m_Description2 = Value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property

#End Region

	End Class

End Namespace
