Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Data contract serialization picks up the private field through its DataMember attribute, so
    ''' the serialized name stays MultipleInsuranceCoverageTypeId even though the property itself
    ''' has no attribute.
    ''' </summary>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class MultipleInsuranceCoverageType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region " Public Properties "
        ''' <summary>
        ''' Held as Byte, so this identifier only covers 0 to 255.
        ''' </summary>
        <DataMember(Name:="MultipleInsuranceCoverageTypeId")> _
        Private m_MultipleInsuranceCoverageTypeId As Byte
        ''' <summary>
        ''' Plain accessor over the serialized field; the setter does no range or validity check
        ''' beyond what the Byte type allows.
        ''' </summary>
        Public Property MultipleInsuranceCoverageTypeId() As Byte
            Get
                Return Me.m_MultipleInsuranceCoverageTypeId
            End Get
            Set(ByVal Value As Byte)
                Me.m_MultipleInsuranceCoverageTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Reads only the multipleinsurancecoveragetype_id column; if the row has no such column,
        ''' the DataRow indexer throws ArgumentException before any cast.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' CByte throws OverflowException for a value outside 0 to 255, and
            ' InvalidCastException for DBNull.
            MultipleInsuranceCoverageTypeId = CByte(dr("multipleinsurancecoveragetype_id"))
        End Sub
    End Class
End Namespace
