Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record for a type of loss. It holds two loss history display flags plus the peril
    ''' type id and description it maps to.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TypeOfLoss
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' Deserialization through DataContractSerializer bypasses this constructor, so setup
            ' added here is missing on received objects.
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
        ''' Load from DataRow is specific to the TypeOfLoss.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            'the data in the DataRow will completely fill the objcet - nothing
            'in the DataRow will relate to the base object.        
            Me.TypeOfLossId = CType(dr("typeofloss_id"), Integer)
            ' CType to Boolean throws on NULL. Numeric values convert with 0 as False and anything
            ' else as True.
            Me.ShowOnLossHistory = CType(dr("show_on_loss_history"), Boolean)
            Me.ShowOnLossHistoryDetail = CType(dr("show_on_loss_history_detail"), Boolean)
            ' Assignments run in order, so if this or a later column fails, the properties already
            ' set keep their values.
            Me.LossHistoryPerilTypeId = CType(dr("losshistoryperiltype_id"), Integer)
            ' CType to String throws InvalidCastException when periltype_dscr is NULL, where
            ' ToString would give an empty string. The row must therefore always carry a
            ' description.
            Me.LossHistoryPerilTypeDescription = CType(dr("periltype_dscr"), String)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' Each Name below is the element other services see, and changing one breaks exchange with
        ''' them.
        ''' </summary>
        <DataMember(Name:="TypeOfLossId")> _
        Private m_TypeOfLossId As Integer

        Public Property TypeOfLossId() As Integer
            Get
                Return Me.m_TypeOfLossId
            End Get
            Set(ByVal value As Integer)
                Me.m_TypeOfLossId = value
            End Set
        End Property

        <DataMember(Name:="ShowOnLossHistory")> _
        Private m_ShowOnLossHistory As Boolean

        Public Property ShowOnLossHistory() As Boolean
            Get
                Return Me.m_ShowOnLossHistory
            End Get
            Set(ByVal value As Boolean)
                Me.m_ShowOnLossHistory = value
            End Set
        End Property

        <DataMember(Name:="ShowOnLossHistoryDetail")> _
        Private m_ShowOnLossHistoryDetail As Boolean

        Public Property ShowOnLossHistoryDetail() As Boolean
            Get
                Return Me.m_ShowOnLossHistoryDetail
            End Get
            Set(ByVal value As Boolean)
                Me.m_ShowOnLossHistoryDetail = value
            End Set
        End Property
        <DataMember(Name:="LossHistoryPerilTypeId")> _
        Private m_LossHistoryPerilTypeId As Integer

        Public Property LossHistoryPerilTypeId() As Integer
            Get
                Return Me.m_LossHistoryPerilTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_LossHistoryPerilTypeId = value
            End Set
        End Property

        <DataMember(Name:="LossHistoryPerilTypeDescription")> _
        Private m_LossHistoryPerilTypeDescription As String

        Public Property LossHistoryPerilTypeDescription() As String
            Get
                Return Me.m_LossHistoryPerilTypeDescription
            End Get
            Set(ByVal value As String)
                Me.m_LossHistoryPerilTypeDescription = value
            End Set
        End Property
#End Region 'Properties

    End Class 'TypeOfLoss
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
