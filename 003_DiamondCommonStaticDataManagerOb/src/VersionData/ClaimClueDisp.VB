Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData


    <Serializable(), DataContract(Name:="VersionDataClaimClueDisp", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimClueDisp
        Inherits GenericVersionObject

        <DataMember(Name:="ClaimClueDispId")> Private m_ClaimClueDispId As Int32
        <DataMember(Name:="ClueDisp")> Private m_ClueDisp As String
        <DataMember(Name:="DisplayOrder")> Private m_DisplayOrder As Int32
        <DataMember(Name:="Enabled")> Private m_Enabled As Boolean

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
            ClaimClueDispId = dr("claimClueDisp_id")
            ClueDisp = dr("cluedisp").ToString
            DisplayOrder = dr("displayorder")
            Enabled = dr("enabled")

        End Sub

#Region "Properties"

        Public Property ClaimClueDispId As Int32
            Get
                Return m_ClaimClueDispId
            End Get
            Set(ByVal value As Int32)
                m_ClaimClueDispId = value
            End Set
        End Property

        Public Property ClueDisp As String
            Get
                Return m_ClueDisp
            End Get
            Set(ByVal value As String)
                m_ClueDisp = value
            End Set
        End Property

        Public Property DisplayOrder As Int32
            Get
                Return m_DisplayOrder
            End Get
            Set(ByVal value As Int32)
                m_DisplayOrder = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property
#End Region

    End Class

End Namespace
