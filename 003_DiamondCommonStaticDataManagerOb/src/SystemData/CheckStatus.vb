' Holds one check status row as a serializable object: the base fields plus an integer id read
' from checkstatus_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
Public Class CheckStatus
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' CheckStatusId stays at 0 until it is set.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Only checkstatus_id is read here, and a DBNull value throws InvalidCastException during
        ''' loading.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CheckStatusId = dr("checkstatus_id")
        End Sub

        ''' <summary>
        ''' The private field is the serialized member, named CheckStatusId.
        ''' </summary>
        <DataMember(Name:="CheckStatusId")> _
        Private m_CheckStatusId As Integer
        Public Property CheckStatusId() As Integer
            Get
                Return m_CheckStatusId
            End Get
            Set(ByVal Value As Integer)
                m_CheckStatusId = Value
            End Set
        End Property
    End Class
End Namespace
