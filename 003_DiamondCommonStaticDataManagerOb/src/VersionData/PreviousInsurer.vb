' Describes a previous insurer entry on top of GenericVersionObject. It adds an id, a flag for
' ordering a current carrier report and an ACORD code, each serialized under its DataMember name.
' The row override fills all three from columns of the same row.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PreviousInsurer : Inherits GenericVersionObject

    <DataMember(Name:="PreviousInsurerId")> Private m_PreviousInsurerId As Integer
    <DataMember(Name:="OrderCurrentCarrierReport")> Private m_OrderCurrentCarrierReport As Boolean
    <DataMember(Name:="AcordCode")> Private m_AcordCode As String

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PreviousInsurerId = dr("previousinsurer_id")
        ' The column value converts implicitly to Boolean: a nonzero number gives True, zero gives
        ' False, and DBNull throws.
        OrderCurrentCarrierReport = dr("order_current_carrier_report")
        ' For a DBNull code, ToString hands the setter an empty string rather than Nothing.
        AcordCode = dr("acord_code").ToString
    End Sub


#Region "Properties"
    Public Property PreviousInsurerId() As Integer
        Get
            Return m_PreviousInsurerId
        End Get
        Set(ByVal Value As Integer)
            m_PreviousInsurerId = Value
        End Set
    End Property

    Public Property OrderCurrentCarrierReport() As Boolean
        Get
            Return m_OrderCurrentCarrierReport
        End Get
        Set(ByVal Value As Boolean)
            m_OrderCurrentCarrierReport = Value
        End Set
    End Property

    Public Property AcordCode() As String
        Get
            Return m_AcordCode
        End Get
        Set(value As String)
            ' Unlike the other setters, this one goes through the inherited SetFieldValue2 instead
            ' of writing the field directly, so whatever that helper adds applies only to
            ' AcordCode.
            SetFieldValue2(m_AcordCode, value, "AcordCode", True)
        End Set
    End Property
#End Region

End Class
End Namespace
