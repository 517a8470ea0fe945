' Wraps a lookup row in a serializable GenericVersionObject that also carries one integer id,
' loaded through the base constructors.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReferralApprovedBy
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ReferralApprovedById")> _
        Private m_ReferralApprovedById As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' "referralapprovedby_id" is read without a null check, so DBNull throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ReferralApprovedById = dr.Item("referralapprovedby_id")
        End Sub

        Public Property ReferralApprovedById() As Integer
            Get
                Return Me.m_ReferralApprovedById
            End Get
            Set(ByVal value As Integer)
                Me.m_ReferralApprovedById = value
            End Set
        End Property
    End Class
End Namespace
