' Models a premium charge type entry as a GenericVersionObject data contract whose only addition
' is an integer id read from premiumchargetype_id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PremiumChargeType : Inherits GenericVersionObject

    <DataMember(Name:="PremiumChargeTypeId")> Private m_PremiumChargeTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' Relies on implicit conversion from Object to Integer, so the value must be numeric and not
    ''' DBNull; a stored 7 becomes PremiumChargeTypeId = 7.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PremiumChargeTypeId = dr("premiumchargetype_id")
    End Sub


#Region "Properties"
    Public Property PremiumChargeTypeId() As Integer
        Get
            Return m_PremiumChargeTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PremiumChargeTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
