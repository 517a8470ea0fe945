' Represents a relationship lookup row with an integer id and three strings on top of
' GenericVersionObject. Unlike the neighbouring types, it converts its columns explicitly and
' reads one optional column. String columns go through ToString, so a DBNull value becomes an
' empty string instead of an error. The optional "acord_code" column is checked for on the row's
' table before it is read.
Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' The explicit contract name "VersionDataRelationshipType" replaces the bare class name, so
    ''' this contract stays distinct from any other RelationshipType contract in the same namespace.
    ''' </summary>
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="VersionDataRelationshipType")> _
    Public Class RelationshipType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RelationshipTypeId")> _
        Private m_RelationshipTypeId As Integer

        <DataMemberAttribute([Name]:="Description2")> _
        Private m_Description2 As String

        <DataMemberAttribute([Name]:="Code")> _
        Private m_Code As String

        <DataMemberAttribute([Name]:="AcordCode")> _
        Private m_AcordCode As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt still throws on DBNull. The string reads below do not, because DBNull.ToString
            ' returns an empty string, so a null "dscr2" gives Description2 = "".
            Me.RelationshipTypeId = CInt(dr.Item("relationshiptype_id"))
            Me.Description2 = dr.Item("dscr2").ToString
            Me.Code = dr.Item("code").ToString


            ' Queries that omit "acord_code" still load: the Contains check avoids the
            ' ArgumentException from DataRow.Item. AcordCode is then "" rather than Nothing, so
            ' after a row load it is never Nothing.
            If dr.Table.Columns.Contains("acord_code") Then
                Me.AcordCode = dr.Item("acord_code").ToString
            Else
                Me.AcordCode = String.Empty
            End If
        End Sub

        Public Property RelationshipTypeId() As Integer
            Get
                Return Me.m_RelationshipTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RelationshipTypeId = value
            End Set
        End Property

        Public Property Description2() As String
            Get
                Return Me.m_Description2
            End Get
            Set(ByVal value As String)
                Me.m_Description2 = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return Me.m_Code
            End Get
            Set(ByVal value As String)
                Me.m_Code = value
            End Set
        End Property

        Public Property AcordCode() As String
            Get
                Return Me.m_AcordCode
            End Get
            Set(ByVal value As String)
                Me.m_AcordCode = value
            End Set
        End Property
    End Class
End Namespace
