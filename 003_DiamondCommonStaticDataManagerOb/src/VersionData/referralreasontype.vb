' Holds one lookup entry as a GenericVersionObject with an added integer id, built from a DataRow
' or DataRowView via the base.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReferralReasonType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ReferralReasonTypeId")> _
        Private m_ReferralReasonTypeId As Integer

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
        ''' The id column must exist and be non-null; the Object from dr.Item is converted
        ''' implicitly to Integer.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ReferralReasonTypeId = dr.Item("referralreasontype_id")
        End Sub

        Public Property ReferralReasonTypeId() As Integer
            Get
                Return Me.m_ReferralReasonTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ReferralReasonTypeId = value
            End Set
        End Property
    End Class
End Namespace
