' Records the bill-to choice for a policy term as an Enums.Billing.BillTo value, together with the
' billing method id, the billing method version id and the policy term id it belongs to. The four
' values are read from a DataRow in one override and serialized from the private fields.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()> _
Public Class BillTo
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BillToId")> _
    Private m_BillToId As Enums.Billing.BillTo
    <DataMember(Name:="BillMethodVersionId")> _
    Private m_BillMethodVersionId As Integer
    <DataMember(Name:="PolicyTermId")> _
    Private m_PolicyTermId As Integer
    <DataMember(Name:="BillMethodId")> _
    Private m_BillMethodId As Integer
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

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' Casting the column to the enum accepts any integer, including one with no named member,
        ' so comparisons against enum members can meet unnamed values.
        BillToId = CType(dr("billto_id"), Enums.Billing.BillTo)
        ' These columns are read in a different order from the declarations. Each assignment is
        ' independent, so the order does not matter, but DBNull in any of the four columns throws.
        BillMethodId = CType(dr("billmethod_id"), Integer)
        BillMethodVersionId = CType(dr("billmethodversion_id"), Integer)
        PolicyTermId = CType(dr("policyterm_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BillToId() As Enums.Billing.BillTo
        Get
            Return m_BillToId
        End Get
        Set(ByVal value As Enums.Billing.BillTo)
            m_BillToId = value
        End Set
    End Property

    Public Property BillMethodVersionId() As Integer
        Get
            Return m_BillMethodVersionId
        End Get
        Set(ByVal value As Integer)
            m_BillMethodVersionId = value
        End Set
    End Property

    Public Property PolicyTermId() As Integer
        Get
            Return m_PolicyTermId
        End Get
        Set(ByVal value As Integer)
            m_PolicyTermId = value
        End Set
    End Property

    Public Property BillMethodId() As Integer
        Get
            Return m_BillMethodId
        End Get
        Set(ByVal value As Integer)
            m_BillMethodId = value
        End Set
    End Property
#End Region

End Class
End Namespace
