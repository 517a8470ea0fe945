Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a tort type id. The DataContract namespace is part of the
    ''' contract shared with other services.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TortType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer builds instances without running constructors, so setup added
            ' here is skipped for deserialized objects.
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
        ''' Load from DataRow is specific to the TortType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Throws InvalidCastException when torttype_id is NULL, and ArgumentException when the
            ' row has no such column.
            Me.TortTypeId = CType(dr("torttype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' Type_Id 
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="TortTypeId")> _
        Private m_TortTypeId As Int32

        ''' <summary>
        ''' Type_Id 
        ''' </summary>
        ''' <value>m_TortTypeId As Int32</value>
        ''' <returns>m_TortTypeId As Int32</returns>
        ''' <remarks></remarks>
        Public Property TortTypeId() As Int32
            Get
                ' Returns 0 until a row is loaded or a value is set, since the field has no
                ' initializer.
                Return Me.m_TortTypeId
            End Get
            Set(ByVal value As Int32)
                Me.m_TortTypeId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TortType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
