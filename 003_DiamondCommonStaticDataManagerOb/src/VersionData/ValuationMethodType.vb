Option Explicit On   
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record pairing a valuation method type id with the coverage code id it belongs to.
    ''' The DataContract namespace is part of the wire contract.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ValuationMethodType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer skips constructors when deserializing, so code added here
            ' never runs for received objects.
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
        ''' Load from DataRow is specific to the ValuationMethodType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            'the data in the DataRow will completely fill the objcet - nothing
            'in the DataRow will relate to the base object.
            Me.ValuationMethodTypeId = CType(dr("valuationmethodtype_id"), Integer)
            ' A NULL coveragecode_id throws InvalidCastException after ValuationMethodTypeId is
            ' already set, so every row must supply a coverage code.
            Me.CoverageCodeId = CType(dr("coveragecode_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        <DataMember(Name:="ValuationMethodTypeId")> _
        Private m_ValuationMethodTypeId As Integer

        Public Property ValuationMethodTypeId() As Integer
            Get
                Return Me.m_ValuationMethodTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ValuationMethodTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Changing this Name changes the element other services read and write.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")> _
        Private m_CoverageCodeId As Integer

        Public Property CoverageCodeId() As Integer
            Get
                Return Me.m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                Me.m_CoverageCodeId = value
            End Set
        End Property
#End Region 'Properties

    End Class 'ValuationMethodType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
