Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Carries a territory type id and its FieldName. The DataContract namespace is part of the
    ''' wire contract, so it must stay identical to the one other services use.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TerritoryType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer builds instances without calling any constructor, so setup
            ' added here never runs for deserialized objects.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor that takes a System.Data.DataRowView object and 
        ''' dumps the data to the matching fields in the object.
        ''' </summary>
        ''' <param name="drv">A System.Data.DataRowView representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor that takes a System.Data.DataRow object and 
        ''' dumps the data to the matching fields in the object.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Load from DataRow is specific to the TerritoryType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A NULL territorytype_id makes CType throw InvalidCastException, and a missing column
            ' makes the indexer throw ArgumentException.
            Me.TerritoryTypeId = CType(dr("territorytype_id"), Integer)
            ' ToString maps a NULL fieldname to an empty string, so FieldName is never Nothing
            ' after a load.
            Me.FieldName = dr("fieldname").ToString
        End Sub

#End Region 'Constructors

#Region " Properties "

        'Type 
        <DataMember(Name:="TerritoryTypeId")> _
        Private m_TerritoryTypeId As Int32

        Public Property TerritoryTypeId() As Int32
            Get
                Return Me.m_TerritoryTypeId
            End Get
            Set(ByVal value As Int32)
                Me.m_TerritoryTypeId = value
            End Set
        End Property


        'FieldName 
        <DataMember(Name:="FieldName")> _
        Private m_FieldName As String

        Public Property FieldName() As String
            Get
                Return Me.m_FieldName
            End Get
            Set(ByVal value As String)
                Me.m_FieldName = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TerritoryType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
