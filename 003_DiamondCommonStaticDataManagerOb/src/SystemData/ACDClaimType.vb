' Holds one ACD claim type row: the acdclaimtype_id integer and the dscr column. Both constructors
' forward a DataRow to GenericDescriptionSystemObject, and the override reads the two columns.
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ACDClaimType
        Inherits GenericDescriptionSystemObject

#Region "   Private Variables"
        <DataMember(Name:="ACDClaimTypeId")> Private m_ACDClaimTypeId As Int32
#End Region

#Region "   Constructors"
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Unlike the other ACD types, this passes drv.Row, so the base always receives a DataRow.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "   Private/Protected Methods"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Implicit conversion to Int32; a DBNull in acdclaimtype_id throws
            ' InvalidCastException.
            m_ACDClaimTypeId = dr("acdclaimtype_id")
            aux = dr("dscr")
        End Sub
#End Region

#Region "   Public Properites"
        Public Property ACDClaimTypeId() As Int32
            Get
                Return m_ACDClaimTypeId
            End Get
            Set(ByVal value As Int32)
                m_ACDClaimTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
