Option Explicit On                        
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a value code type id. The DataContract namespace must match
    ''' the other services exchanging it.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ValueCodeType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' No constructor runs when DataContractSerializer rebuilds the object, so
            ' initialization here is skipped for received copies.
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
        ''' Load from DataRow is specific to the ValueCodeType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            'the data in the DataRow will completely fill the objcet - nothing
            'in the DataRow will relate to the base object.
            Me.ValueCodeTypeId = CType(dr("valuecodetype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' The data contract names this member by the Name given here. The field name still matters
        ''' to formatters that go by Serializable.
        ''' </summary>
        <DataMember(Name:="ValueCodeTypeId")> _
        Private m_ValueCodeTypeId As Integer

        ''' <summary>
        ''' Reads 0 until a row is loaded or a value is set, since the field has no initializer.
        ''' </summary>
        Public Property ValueCodeTypeId() As Integer
            Get
                Return Me.m_ValueCodeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ValueCodeTypeId = value
            End Set
        End Property
#End Region 'Properties

    End Class 'ValueCodeType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
