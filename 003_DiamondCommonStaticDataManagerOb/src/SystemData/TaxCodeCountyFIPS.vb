' Holds one tax-code county row as a serializable object built on GenericDescriptionSystemObject,
' with a county FIPS code, a state id and a county name. The row constructors pass the row to the
' base constructor, and the LoadObjectSpecificFromDataRow override reads those three columns.
#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports Statements "

#End Region

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class TaxCodeCountyFIPS
    Inherits GenericDescriptionSystemObject

#Region " Instance Variables "

    ''' <summary>
    ''' Stored as Integer, so leading zeros are not kept: a stored 3 and a stored "003" both load as
    ''' 3.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="TaxCodeCountyFIPSCode")> _
    Private m_TaxCodeCountyFIPSCode As Integer

    <System.Runtime.Serialization.DataMember(Name:="StateId")> _
    Private m_StateId As Integer

    <System.Runtime.Serialization.DataMember(Name:="CountyName")> _
    Private m_CountyName As String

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
        ' Both integer columns throw InvalidCastException in CInt on DBNull; only county_name
        ' tolerates a null, loading it as an empty string.
        TaxCodeCountyFIPSCode = CInt(dr("taxcode_county_fips_code"))
        StateId = CInt(dr("state_id"))
        Me.CountyName = dr("county_name").ToString()
    End Sub

#End Region

#Region " Public Properties "

    Public Property TaxCodeCountyFIPSCode() As Integer
        Get
            Return Me.m_TaxCodeCountyFIPSCode
        End Get
        Set(ByVal Value As Integer)
            Me.m_TaxCodeCountyFIPSCode = Value
        End Set
    End Property

    Public Property StateId() As Integer
        Get
            Return Me.m_StateId
        End Get
        Set(ByVal Value As Integer)
            Me.m_StateId = Value
        End Set
    End Property

    Public Property CountyName() As String
        Get
            Return Me.m_CountyName
        End Get
        Set(ByVal Value As String)
            Me.m_CountyName = Value
        End Set
    End Property

#End Region

End Class
End Namespace
