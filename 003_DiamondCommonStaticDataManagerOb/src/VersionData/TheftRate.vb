Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a theft rate id. The DataContract namespace is part of the
    ''' contract shared with other services.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TheftRate
        Inherits GenericVersionObject
#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' Deserialization through DataContractSerializer bypasses this constructor, so any
            ' setup added here is missing on received objects.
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
        ''' Load from DataRow is specific to the TheftRate.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CType on the boxed column value throws InvalidCastException when theftrate_id is
            ' NULL, and ArgumentException when the column is absent.
            Me.TheftRateId = CType(dr("theftrate_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' Type_Id 
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="TheftRateId")> _
        Private m_TheftRateId As Int32

        ''' <summary>
        ''' Type_Id 
        ''' </summary>
        ''' <value>m_TheftRateId As Int32</value>
        ''' <returns>m_TheftRateId As Int32</returns>
        ''' <remarks></remarks>
        Public Property TheftRateId() As Int32
            Get
                ' What gets serialized is the field m_TheftRateId under the name TheftRateId. This
                ' property is not a data member itself.
                Return Me.m_TheftRateId
            End Get
            Set(ByVal value As Int32)
                Me.m_TheftRateId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TheftRate
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
