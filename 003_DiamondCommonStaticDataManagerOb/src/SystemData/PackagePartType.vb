' Represents a package part type row on top of GenericTableOrderDescriptionSystemObject. It
' carries its id, a CompanyStateLobId, whether multiples are allowed and a parent type id. Unlike
' the description-only classes, the DataRowView constructor passes the view itself to its base.
' ToString reports the three ids and the flag rather than a description.
Imports System.Data
Imports System.Runtime.Serialization

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class PackagePartType
        Inherits GenericTableOrderDescriptionSystemObject


#Region "Member Variables"

        <DataMember(Name:="PackagePartTypeId")> Private m_PackagePartTypeId As Integer
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
        <DataMember(Name:="AllowMultiples")> Private m_AllowMultiples As Boolean
        ''' <summary>
        ''' Holds only the parent's id; no parent object is kept, and nothing here checks for
        ''' cycles.
        ''' </summary>
        <DataMember(Name:="ParentPackagePartTypeId")> Private m_ParentPackagePartTypeId As Integer

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passes the DataRowView itself, which selects the base overload that takes a view,
            ' where the sibling classes pass drv.Row.
            MyBase.New(drv)
        End Sub


        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PackagePartTypeId = dr("packageparttype_id")
            CompanyStateLobId = dr("companystatelob_id")
            AllowMultiples = dr("allow_multiples")
            ' This is a required column; a NULL parent id throws InvalidCastException rather than
            ' becoming 0.
            ParentPackagePartTypeId = dr("parent_packageparttype_id")
        End Sub

        Public Overrides Function ToString() As String
            ' For example, PackagePartTypeId 3, CompanyStateLobId 10, AllowMultiples True and
            ' ParentPackagePartTypeId 0 give "PackagePartTypeId(3), CompanyStateLobId(10),
            ' AllowMultiples(True), ParentPackagePartTypeId(0)".
            Return String.Format("PackagePartTypeId({0}), CompanyStateLobId({1}), AllowMultiples({2}), ParentPackagePartTypeId({3})", PackagePartTypeId, CompanyStateLobId, AllowMultiples, ParentPackagePartTypeId)
        End Function

#End Region

#Region "Public properties"

        Public Property PackagePartTypeId() As Integer
            Get
                Return m_PackagePartTypeId
            End Get
            Set(ByVal value As Integer)
                m_PackagePartTypeId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        Public Property AllowMultiples() As Boolean
            Get
                Return m_AllowMultiples
            End Get
            Set(ByVal value As Boolean)
                m_AllowMultiples = value
            End Set
        End Property

        Public Property ParentPackagePartTypeId() As Integer
            Get
                Return m_ParentPackagePartTypeId
            End Get
            Set(ByVal value As Integer)
                m_ParentPackagePartTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
