' Maps one tax-code address match type row into a serializable object built on
' GenericDescriptionSystemObject, adding an integer id and a text match code. The row constructors
' pass the row to the base constructor, and the LoadObjectSpecificFromDataRow override reads
' taxcodeaddressmatchtype_id and match_code.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class TaxCodeAddressMatchType
    Inherits GenericDescriptionSystemObject

#Region " Instance Variables "

    ''' <summary>
    ''' The contract name TaxCodeAddressMatchType lacks the Id suffix of the
    ''' TaxCodeAddressMatchTypeId property, so serialized data uses the shorter name.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="TaxCodeAddressMatchType")> _
    Private m_TaxCodeAddressMatchType As Integer

    <System.Runtime.Serialization.DataMember(Name:="MatchCode")> _
    Private m_MatchCode As String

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
        TaxCodeAddressMatchTypeId = CInt(dr("taxcodeaddressmatchtype_id"))
        ' A null match_code loads as an empty string via ToString, while a null id throws in CInt.
        Me.MatchCode = dr("match_code").ToString()
    End Sub

#End Region

#Region " Public Properties "

    Public Property TaxCodeAddressMatchTypeId() As Integer
        Get
            Return Me.m_TaxCodeAddressMatchType
        End Get
        Set(ByVal Value As Integer)
            Me.m_TaxCodeAddressMatchType = Value
        End Set
    End Property

    Public Property MatchCode() As String
        Get
            Return Me.m_MatchCode
        End Get
        Set(ByVal Value As String)
            Me.m_MatchCode = Value
        End Set
    End Property

#End Region

End Class
End Namespace
