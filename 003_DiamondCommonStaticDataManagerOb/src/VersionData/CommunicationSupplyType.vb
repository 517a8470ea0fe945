' Represents one communication supply type row as a serializable version object holding just its
' id. The load override reads that id from communicationsupplytype_id once a constructor has
' handed the row to GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class CommunicationSupplyType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        ''' <summary>
        ''' Serialized under CommunicationSupplyTypeId from the private field, so renaming the
        ''' property leaves the contract unchanged.
        ''' </summary>
        <DataMember(Name:="CommunicationSupplyTypeId")> _
        Private m_CommunicationSupplyTypeId As Integer
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException.
            CommunicationSupplyTypeId = dr("communicationsupplytype_id")
        End Sub

        ''' <summary>
        ''' Value of the CommunicationSupplyTypeId
        ''' </summary>
        Public Property CommunicationSupplyTypeId() As Integer
            Get
                Return m_CommunicationSupplyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CommunicationSupplyTypeId = Value
            End Set
        End Property

    End Class

End Namespace
