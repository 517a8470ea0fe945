Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Represents a single ESignMethod.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ESignMethod : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Byte is sent as unsignedByte. Widening the field to Integer changes the contract seen by
        ''' peers.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="ESignMethodId")> _
        Private m_ESignMethodId As Byte

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            ' This hands the base the DataRowView itself, not drv.Row, unlike most sibling types.
            MyBase.new(drv)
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
            ' Convert.ToByte throws OverflowException outside 0 to 255, so an id of 300 fails the
            ' load. DBNull throws InvalidCastException.
            ESignMethodId = Convert.ToByte(dr("esignmethod_id"))
        End Sub

        ''' <summary>
        ''' Get/set the ESignMethodId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ESignMethodId() As Byte
            Set(ByVal Value As Byte)
                m_ESignMethodId = Value
            End Set
            Get
                Return m_ESignMethodId
            End Get
        End Property

    End Class


End Namespace
