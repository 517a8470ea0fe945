Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a type of storage id. The DataContract namespace is part of
    ''' the contract shared with other services.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TypeOfStorageType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' No constructor runs when DataContractSerializer rebuilds the object, so setup placed
            ' here is skipped for received copies.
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
        ''' Load from DataRow is specific to the TypeOfStorageType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Throws InvalidCastException on a NULL typeofstorage_id, and ArgumentException if the
            ' row lacks the column.
            Me.TypeOfStorageId = CType(dr("typeofstorage_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' Changing this Name changes the element other services read and write.
        ''' </summary>
        <DataMember(Name:="TypeOfStorageId")> _
        Private m_TypeOfStorageId As Integer

        Public Property TypeOfStorageId() As Integer
            Get
                Return Me.m_TypeOfStorageId
            End Get
            Set(ByVal value As Integer)
                Me.m_TypeOfStorageId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TypeOfStorageType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
