Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a township code type id. The DataContract namespace must match
    ''' the other services.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TownshipCodeType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer skips constructors, so code placed here never runs for
            ' objects received over the wire.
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
        ''' Load from DataRow is specific to the TownshipCodeType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A NULL townshipcodetype_id throws InvalidCastException, so the row must always
            ' supply a value.
            Me.TownshipCodeTypeId = CType(dr("townshipcodetype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' Other services see this member under the Name given here. Changing it breaks exchange
        ''' with them.
        ''' </summary>
        <DataMember(Name:="TownshipCodeTypeId")> _
        Private m_TownshipCodeTypeId As Integer

        Public Property TownshipCodeTypeId() As Integer
            Get
                Return Me.m_TownshipCodeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_TownshipCodeTypeId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TownshipCodeType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
