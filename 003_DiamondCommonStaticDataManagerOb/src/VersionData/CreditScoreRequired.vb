' Holds a single credit-score-required id that the override fills from a DataRow; each constructor
' simply forwards to GenericVersionObject.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CreditScoreRequired
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="CreditScoreRequiredId")> _
    Private m_CreditScoreRequiredId As Integer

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
        ' The stored value is converted implicitly to Integer. A missing column throws
        ' ArgumentException and a DBNull throws InvalidCastException.
        CreditScoreRequiredId = dr("creditscorerequired_id")
    End Sub
#End Region

#Region " Public Properties "
    Public Property CreditScoreRequiredId() As Integer
        Get
            Return m_CreditScoreRequiredId
        End Get
        Set(ByVal value As Integer)
            m_CreditScoreRequiredId = value
        End Set
    End Property
#End Region

End Class
End Namespace
