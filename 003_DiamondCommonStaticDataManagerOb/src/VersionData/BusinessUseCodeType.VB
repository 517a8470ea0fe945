Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData


    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BusinessUseCodeType
        Inherits GenericVersionObject

        <DataMember(Name:="BusinessUseCodeTypeId")> Private m_BusinessUseCodeTypeId As Int32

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
            BusinessUseCodeTypeId = dr("businessusecodetype_id")
        End Sub

#Region "Properties"

        Public Property BusinessUseCodeTypeId As Int32
            Get
                Return m_BusinessUseCodeTypeId
            End Get
            Set(ByVal value As Int32)
                m_BusinessUseCodeTypeId = value
            End Set
        End Property

#End Region

    End Class


End Namespace
