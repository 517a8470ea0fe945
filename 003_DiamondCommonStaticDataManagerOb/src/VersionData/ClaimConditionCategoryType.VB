Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData


    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimConditionCategoryType
        Inherits GenericVersionObject

        <DataMember(Name:="ClaimConditionCategoryTypeId")> Private m_ClaimConditionCategoryTypeId As Int32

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
            ClaimConditionCategoryTypeId = dr("claimconditioncategorytype_id")
        End Sub

#Region "Properties"

        Public Property ClaimConditionCategoryTypeId As Int32
            Get
                Return m_ClaimConditionCategoryTypeId
            End Get
            Set(ByVal value As Int32)
                m_ClaimConditionCategoryTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
