Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a usage type id. The DataContract namespace is part of the
    ''' contract shared with other services.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UsageType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' No constructor runs when DataContractSerializer rebuilds this object, so setup here
            ' is skipped for deserialized copies.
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
        ''' Load from DataRow is specific to the UsageType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Throws InvalidCastException on a NULL usagetype_id, and ArgumentException if the row
            ' has no such column.
            Me.UsageTypeId = CType(dr("usagetype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' This Name is the element other services exchange, and changing it breaks them.
        ''' </summary>
        <DataMember(Name:="UsageTypeId")> _
        Private m_UsageTypeId As Integer

        Public Property UsageTypeId() As Integer
            Get
                Return Me.m_UsageTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_UsageTypeId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'UsageType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
