Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a time period type id. The DataContract namespace must stay
    ''' the one other services use.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TimePeriodType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' Constructors are not called when DataContractSerializer deserializes, so nothing
            ' added here runs for received objects.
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
        ''' Load from DataRow is specific to the TimePeriodType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A NULL timeperiodtype_id throws InvalidCastException, so every source row must carry
            ' a value.
            Me.TimePeriodTypeId = CType(dr("timeperiodtype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' This Name is the element other services exchange. Changing it breaks them, while
        ''' renaming the property does not.
        ''' </summary>
        <DataMember(Name:="TimePeriodTypeId")> _
        Private m_TimePeriodTypeId As Integer

        Public Property TimePeriodTypeId() As Integer
            Get
                Return Me.m_TimePeriodTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_TimePeriodTypeId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TimePeriodType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
