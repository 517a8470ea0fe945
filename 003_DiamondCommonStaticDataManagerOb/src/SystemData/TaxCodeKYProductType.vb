' Wraps one KY tax-code product type row as a serializable object built on
' GenericDescriptionSystemObject, adding only an integer id. The DataRow and DataRowView
' constructors pass the row to the base constructor, and the LoadObjectSpecificFromDataRow
' override reads taxcodekyproducttype_id.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class TaxCodeKYProductType
    Inherits GenericDescriptionSystemObject

#Region " Instance Variables "

    <System.Runtime.Serialization.DataMember(Name:="TaxCodeKYProductTypeId")> _
    Private m_TaxCodeKYProductTypeId As Integer

#End Region

#Region " Constructors "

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

#Region " Overridden Methods "

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' The id must be non-null, because CInt throws InvalidCastException on DBNull; a decimal
        ' 4.0 converts to 4.
        Me.TaxCodeKYProductTypeId = CInt(dr("taxcodekyproducttype_id"))
    End Sub

#End Region

#Region " Public Properties "

    Public Property TaxCodeKYProductTypeId() As Integer
        Get
            Return Me.m_TaxCodeKYProductTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.m_TaxCodeKYProductTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
