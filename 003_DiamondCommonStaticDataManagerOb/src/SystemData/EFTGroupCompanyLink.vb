' Links an EFT group id to a CompanyStateLobId as a pair of integers, the only fields declared on
' top of GenericSystemObject. The row constructors give the base a DataRow, and the override reads
' both ids from it.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class EFTGroupCompanyLink
        Inherits GenericSystemObject

#Region "Member Variables"
        <DataMember(Name:="EFTGroupId")>
        Private m_EFTGroupId As Integer

        <DataMember(Name:="CompanyStateLobId")>
        Private m_CompanyStateLobId As Integer
#End Region

#Region "Public Properties"
        Public Property EFTGroupId() As Integer
            Get
                Return m_EFTGroupId
            End Get
            Set(ByVal value As Integer)
                m_EFTGroupId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property
#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Both ids use implicit Integer conversion, so a null in either column throws an
        ''' InvalidCastException. If eftgroup_id fails, CompanyStateLobId is left unchanged.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            EFTGroupId = dr("eftgroup_id")
            CompanyStateLobId = dr("companystatelob_id")
        End Sub
    End Class
End Namespace
