Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData


    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BusinessPursuitType
        Inherits GenericVersionObject

        <DataMember(Name:="BusinessPursuitTypeId")> Private m_BusinessPursuitTypeId As Int32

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
            BusinessPursuitTypeId = dr("businesspursuittype_id")
        End Sub

#Region "Properties"

        Public Property BusinessPursuitTypeId As Int32
            Get
                Return m_BusinessPursuitTypeId
            End Get
            Set(ByVal value As Int32)
                m_BusinessPursuitTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
