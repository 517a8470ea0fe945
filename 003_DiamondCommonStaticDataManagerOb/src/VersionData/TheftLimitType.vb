Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a theft limit id, read from the theftlimit_id column.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TheftLimitType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer creates instances without calling constructors, so code here
            ' never runs for deserialized objects.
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
        ''' Load from DataRow is specific to the TheftLimitType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A NULL theftlimit_id throws InvalidCastException, so the source row must always
            ' supply a value.
            Me.TheftLimitId = CType(dr("theftlimit_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' The wire name is this Name, independent of the property name. Keep it stable for other
        ''' services.
        ''' </summary>
        <DataMember(Name:="TheftLimitId")> _
        Private m_TheftLimitId As Integer

        Public Property TheftLimitId() As Integer
            Get
                Return Me.m_TheftLimitId
            End Get
            Set(ByVal value As Integer)
                Me.m_TheftLimitId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TheftLimitType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
