Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Represents a single ESignStatusType.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ESignStatusType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The id travels as unsignedByte, so the field type and the contract name
        ''' "ESignStatusTypeId" must stay as they are for existing peers.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="ESignStatusTypeId")> _
        Private m_ESignStatusTypeId As Byte

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            ' This goes to the base DataRowView overload rather than passing drv.Row.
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
            ' Convert.ToByte rejects values above 255 with OverflowException and rejects DBNull
            ' with InvalidCastException.
            ESignStatusTypeId = Convert.ToByte(dr("esignstatustype_id"))
        End Sub

        ''' <summary>
        ''' Get/set the ESignStatusTypeId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ESignStatusTypeId() As Byte
            Set(ByVal Value As Byte)
                m_ESignStatusTypeId = Value
            End Set
            Get
                Return m_ESignStatusTypeId
            End Get
        End Property

    End Class


End Namespace
