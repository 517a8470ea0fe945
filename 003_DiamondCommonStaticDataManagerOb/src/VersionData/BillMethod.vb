' Pairs a billing method with a policy term in version data. It keeps the version ids of both, the
' billing method as an Enums.Billing.BillMethod value with its display text, and the policy term
' id. LoadObjectSpecificFromDataRow copies all five columns in one pass, and the DataMember names
' on the fields define the serialized shape.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()> _
Public Class BillMethod
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BillMethodVersionId")> _
    Private m_BillMethodVersionId As Integer
    <DataMember(Name:="PolicyTermVersionId")> _
    Private m_PolicyTermVersionId As Integer
    ''' <summary>
    ''' Typed as the billing enum, while BillTo reads the same billmethod_id column into a plain
    ''' Integer, so values pass between the two classes only by casting.
    ''' </summary>
    <DataMember(Name:="BillMethodId")> _
    Private m_BillMethodId As Enums.Billing.BillMethod
    <DataMember(Name:="BillMethod")> _
    Private m_BillMethod As String
    <DataMember(Name:="PolicyTermId")> _
    Private m_PolicyTermId As Integer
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
        BillMethodVersionId = CType(dr("billmethodversion_id"), Integer)
        PolicyTermVersionId = CType(dr("policytermversion_id"), Integer)
        ' Converting to the enum does not check that the number matches a defined member, so an
        ' unknown id is stored as that raw value.
        BillMethodId = CType(dr("billmethod_id"), Enums.Billing.BillMethod)
        ' ToString gives an empty string for a DBNull display text, while the id columns around it
        ' throw on DBNull.
        BillMethod = dr("billmethod").ToString
        PolicyTermId = CType(dr("policyterm_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BillMethodVersionId() As Integer
        Get
            Return m_BillMethodVersionId
        End Get
        Set(ByVal value As Integer)
            m_BillMethodVersionId = value
        End Set
    End Property

    Public Property PolicyTermVersionId() As Integer
        Get
            Return m_PolicyTermVersionId
        End Get
        Set(ByVal value As Integer)
            m_PolicyTermVersionId = value
        End Set
    End Property

    Public Property BillMethodId() As Enums.Billing.BillMethod
        Get
            Return m_BillMethodId
        End Get
        Set(ByVal value As Enums.Billing.BillMethod)
            m_BillMethodId = value
        End Set
    End Property

    Public Property BillMethod() As String
        Get
            Return m_BillMethod
        End Get
        Set(ByVal value As String)
            m_BillMethod = value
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
#End Region

End Class
End Namespace
