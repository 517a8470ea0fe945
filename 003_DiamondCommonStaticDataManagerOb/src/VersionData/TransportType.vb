Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a transport type id. The DataContract namespace must stay the
    ''' one shared with other services.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransportType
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
        ''' Load from DataRow is specific to the TransportType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A NULL transporttype_id throws InvalidCastException, and a missing column throws
            ' ArgumentException.
            Me.TransportTypeId = CType(dr("transporttype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' This Name is the element other services exchange, and changing it breaks them.
        ''' </summary>
        <DataMember(Name:="TransportTypeId")> _
        Private m_TransportTypeId As Integer

        Public Property TransportTypeId() As Integer
            Get
                Return Me.m_TransportTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_TransportTypeId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TransportType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
