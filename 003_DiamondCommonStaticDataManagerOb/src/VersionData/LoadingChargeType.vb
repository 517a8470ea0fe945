' Keeps a single integer key taken from the loadingchargetype_id column, and construction itself
' is delegated to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LoadingChargeType
        Inherits GenericVersionObject

#Region "Member Variables"
        ''' <summary>
        ''' DataContractSerializer does not run constructors, so when the LoadingChargeTypeId
        ''' element is missing the field simply stays 0.
        ''' </summary>
        <DataMember(Name:="LoadingChargeTypeId")> _
        Private m_LoadingChargeTypeId As Integer
#End Region

#Region " Constructors "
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

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A column holding a long above Integer.MaxValue, such as 3000000000, makes CInt throw
            ' OverflowException instead of wrapping.
            LoadingChargeTypeId = CInt(dr("loadingchargetype_id"))
        End Sub
#End Region

        Public Property LoadingChargeTypeId() As Integer
            Get
                Return m_LoadingChargeTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LoadingChargeTypeId = Value
            End Set
        End Property

    End Class
End Namespace
