' Wraps one check type row in a serializable object holding the base fields and an integer id from
' checktype_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
Public Class CheckType
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The id column must exist and be non-null; otherwise the indexer or the Integer
        ''' conversion throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CheckTypeId = dr("checktype_id")
        End Sub

        ''' <summary>
        ''' The value is serialized as CheckTypeId through the private field.
        ''' </summary>
        <DataMember(Name:="CheckTypeId")> _
        Private m_CheckTypeId As Integer
        Public Property CheckTypeId() As Integer
            Get
                Return m_CheckTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CheckTypeId = Value
            End Set
        End Property
    End Class
End Namespace
