Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        Public Class ClaimCloseIssueType
        Inherits GenericVersionObject

        <DataMember(Name:="ClaimCloseIssueTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimCloseIssueTypeId As Int32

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
            ClaimCloseIssueTypeId = Convert.ToInt32(dr.Item("claimcloseissuetype_id"))
        End Sub

#Region "Properties"

        Public Property ClaimCloseIssueTypeId As Integer
            Get
                Return m_ClaimCloseIssueTypeId
            End Get
            Set(value As Integer)
                m_ClaimCloseIssueTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
