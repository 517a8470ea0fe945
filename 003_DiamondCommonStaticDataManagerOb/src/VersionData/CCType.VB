Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData


    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CCType
        Inherits GenericVersionObject

        <DataMember(Name:="CCTypeId")> Private m_CCTypeId As Int32
        <DataMember(Name:="Code")> Private m_Code As String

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
            CCTypeId = dr("cctype_id")
            Code = dr("code")
        End Sub

#Region "Properties"

        Public Property CCTypeId As Int32
            Get
                Return m_CCTypeId
            End Get
            Set(ByVal value As Int32)
                m_CCTypeId = value
            End Set
        End Property

        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property
#End Region

    End Class

End Namespace
