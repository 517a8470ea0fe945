Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Defines the Database entity object EFTGroupType.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EFTGroupType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' "EFTGroupTypeId" is the name used on the wire. The private field can be renamed, but
        ''' changing this name breaks peers bound to the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="EFTGroupTypeId")> _
        Private m_EFTGroupTypeId As Byte

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

        ''' <summary>
        ''' Populates the class from a specific row within a DataTable.
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CByte throws OverflowException for ids outside 0 to 255, so 256 fails the load.
            ' DBNull throws InvalidCastException.
            EFTGroupTypeId = CByte(dr("eftgrouptype_id"))
        End Sub

        Public Property EFTGroupTypeId() As Byte
            Set(ByVal Value As Byte)
                m_EFTGroupTypeId = Value
            End Set
            Get
                Return m_EFTGroupTypeId
            End Get
        End Property

    End Class
End Namespace
