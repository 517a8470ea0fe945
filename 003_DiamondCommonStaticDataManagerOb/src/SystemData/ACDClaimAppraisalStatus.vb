' Holds one ACD claim appraisal status row: the acdclaimappraisalstatus_id integer and the dscr
' column. Construction forwards a DataRowView or DataRow to GenericDescriptionSystemObject, and
' LoadObjectSpecificFromDataRow reads the two columns.
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ACDClaimAppraisalStatus
        Inherits GenericDescriptionSystemObject

#Region "   Private Variables"
        <DataMember(Name:="ACDClaimAppraisalStatusId")> Private m_ACDClaimAppraisalStatusId As Int32
#End Region

#Region "   Constructors"
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Hands over the DataRowView as is, not its Row, unlike the DataRow overload's path.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region


#Region "   Private/Protected Methods"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Relies on implicit conversion to Int32, so a DBNull id throws InvalidCastException.
            m_ACDClaimAppraisalStatusId = dr("acdclaimappraisalstatus_id")
            aux = dr("dscr")
        End Sub
#End Region

#Region "   Public Properites"
        Public Property ACDClaimAppraisalStatusId() As Int32
            Get
                Return m_ACDClaimAppraisalStatusId
            End Get
            Set(ByVal value As Int32)
                m_ACDClaimAppraisalStatusId = value
            End Set
        End Property


#End Region

    End Class

End Namespace
