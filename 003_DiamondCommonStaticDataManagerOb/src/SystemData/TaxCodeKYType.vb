' Holds one KY tax-code type row as a serializable object built on GenericDescriptionSystemObject,
' adding only an integer id that the LoadObjectSpecificFromDataRow override reads from
' taxcodekytype_id. Rows arrive through the DataRow or DataRowView constructors, and both forward
' to the base constructor.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class TaxCodeKYType
    Inherits GenericDescriptionSystemObject

#Region " Instance Variables "

    <System.Runtime.Serialization.DataMember(Name:="TaxCodeKYTypeId")> _
    Private m_TaxCodeKYTypeId As Integer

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
        ' CInt rounds fractional input to the nearest even integer, so 2.5 would load as 2, and
        ' DBNull throws InvalidCastException.
        Me.TaxCodeKYTypeId = CInt(dr("taxcodekytype_id"))
    End Sub

#End Region

#Region " Public Properties "

    Public Property TaxCodeKYTypeId() As Integer
        Get
            Return Me.m_TaxCodeKYTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.m_TaxCodeKYTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
