' Holds one dependent coverage id loaded from a DataRow and adds a readable ToString. The Imports
' lets the field use the short DataMember attribute name, and the constructors forward to
' GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class DependentCoverage
    Inherits GenericVersionObject

    ''' <summary>
    ''' The serialized member name is DeductibleCoverageId rather than the property's name. Data
    ''' contract payloads use that key, so renaming it changes the contract.
    ''' </summary>
    <DataMember(Name:="DeductibleCoverageId")> _
    Private m_DependentCoverageId As Integer

#Region " Public Constructors "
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

#Region " Public LoadObjectSpecificFromDataRow "
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        DependentCoverageId = dr("dependentcoverage_id")
    End Sub

    ''' <summary>
    ''' Combines this class's id with Description and TableOrder, which are not declared in this
    ''' class. For an id of 5, a description of Extra and an order of 2, it returns
    ''' "DependentCoverageId(5), Description(Extra), TableOrder(2)".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("DependentCoverageId({0}), Description({1}), TableOrder({2})", DependentCoverageId, Description, TableOrder)
    End Function

#End Region

#Region " Public Properties "
    Public Property DependentCoverageId() As Integer
        Get
            Return m_DependentCoverageId
        End Get
        Set(ByVal value As Integer)
            m_DependentCoverageId = value
        End Set
    End Property
#End Region

End Class
End Namespace
