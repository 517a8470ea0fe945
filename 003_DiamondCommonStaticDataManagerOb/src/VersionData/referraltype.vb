' Represents a lookup row as a serializable GenericVersionObject plus an integer id, filled by the
' override below.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReferralType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ReferralTypeId")> _
        Private m_ReferralTypeId As Integer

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
        ''' A missing "referraltype_id" column raises ArgumentException, and DBNull raises
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ReferralTypeId = dr.Item("referraltype_id")
        End Sub

        Public Property ReferralTypeId() As Integer
            Get
                Return Me.m_ReferralTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ReferralTypeId = value
            End Set
        End Property
    End Class
End Namespace
