' Maps one tax-code street number type row into a serializable object built on
' GenericDescriptionSystemObject, adding only an integer id. The DataRow and DataRowView
' constructors forward the row to the base constructor, and the LoadObjectSpecificFromDataRow
' override reads taxcodestreetnumbertype_id.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class TaxCodeStreetNumberType
    Inherits GenericDescriptionSystemObject

#Region " Instance Variables "

    <System.Runtime.Serialization.DataMember(Name:="TaxCodeStreetNumberTypeId")> _
    Private m_TaxCodeStreetNumberTypeId As Integer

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
        ' A DBNull id makes CInt throw InvalidCastException, and a text value such as "12" is
        ' parsed to 12.
        Me.TaxCodeStreetNumberTypeId = CInt(dr("taxcodestreetnumbertype_id"))
    End Sub

#End Region

#Region " Public Properties "

    Public Property TaxCodeStreetNumberTypeId() As Integer
        Get
            Return Me.m_TaxCodeStreetNumberTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.m_TaxCodeStreetNumberTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
