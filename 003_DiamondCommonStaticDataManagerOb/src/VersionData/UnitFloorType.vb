Option Explicit On 
Option Strict On


Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a unit floor type id, read from the unitfloortype_id column.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UnitFloorType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer creates instances without calling constructors, so code
            ' placed here never runs for received objects.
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
        ''' Load from DataRow is specific to the UnitFloorType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A NULL unitfloortype_id throws InvalidCastException, and a missing column throws
            ' ArgumentException.
            Me.UnitFloorTypeId = CType(dr("unitfloortype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        <DataMember(Name:="UnderwritingTabControlTypeId")> _
        Private m_UnitFloorTypeId As Integer

        ''' <summary>
        ''' Reads 0 until a row is loaded or a value is set, since the field has no initializer.
        ''' </summary>
        Public Property UnitFloorTypeId() As Integer
            Get
                Return Me.m_UnitFloorTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_UnitFloorTypeId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'UnitFloorType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
