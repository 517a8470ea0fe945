Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        Public Class ClaimAppraisalStatus
        Inherits GenericVersionObject

        <DataMember(Name:="ClaimAppraisalStatusId")> Private m_ClaimAppraisalStatusId As Int32
        <DataMember(Name:="SortOrder")> Private m_SortOrder As Int32
        <DataMember(Name:="ACDClaimAppraisalStatusId")> Private m_ACDClaimAppraisalStatusId As Int32

#Region "Public Constructors..."
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimAppraisalStatusId = dr("claimappraisalstatus_id")
            SortOrder = dr("sort_order")
            ACDClaimAppraisalStatusId = dr("acdclaimappraisalstatus_id")
        End Sub

#Region "Properties"

        Public Property ClaimAppraisalStatusId As Int32
            Get
                Return m_ClaimAppraisalStatusId
            End Get
            Set(ByVal value As Int32)
                m_ClaimAppraisalStatusId = value
            End Set
        End Property

        Public Property SortOrder As Int32
            Get
                Return m_SortOrder
            End Get
            Set(ByVal value As Int32)
                m_SortOrder = value
            End Set
        End Property

        Public Property ACDClaimAppraisalStatusId As Int32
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
