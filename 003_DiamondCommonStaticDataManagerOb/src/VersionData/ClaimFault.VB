Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        Public Class ClaimFault
        Inherits GenericVersionObject

        <DataMember(Name:="ClaimFaultId")> Private m_ClaimFaultId As Int32
        <DataMember(Name:="SortOrder")> Private m_SortOrder As Int32
        <DataMember(Name:="ClaimClueFaultId")> Private m_ClaimClueFaultId As Int32
        <DataMember(Name:="LossHistoryFaultId")> Private m_LossHistoryFaultId As Int32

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
            ClaimFaultId = dr("claimfault_id")
            SortOrder = dr("sort_order")
            ClaimClueFaultId = dr("claimcluefault_id")
            LossHistoryFaultId = dr("losshistoryfault_id")
        End Sub

#Region "Properties"

        Public Property ClaimFaultId As Int32
            Get
                Return m_ClaimFaultId
            End Get
            Set(ByVal value As Int32)
                m_ClaimFaultId = value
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

        Public Property ClaimClueFaultId As Int32
            Get
                Return m_ClaimClueFaultId
            End Get
            Set(ByVal value As Int32)
                m_ClaimClueFaultId = value
            End Set
        End Property

        Public Property LossHistoryFaultId As Int32
            Get
                Return m_LossHistoryFaultId
            End Get
            Set(ByVal value As Int32)
                m_LossHistoryFaultId = value
            End Set
        End Property
#End Region


    End Class

End Namespace
