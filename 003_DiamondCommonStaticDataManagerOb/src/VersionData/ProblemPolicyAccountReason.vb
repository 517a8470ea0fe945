Imports System.Runtime.Serialization

Namespace VersionData
''' <summary>
''' Holds one integer identifier in a serializable, data-contract object derived from
''' GenericVersionObject. The row-based constructors defer to the base class, and the
''' LoadObjectSpecificFromDataRow override reads the problempolicyaccountreason_id column into
''' ProblemPolicyAccountReasonId.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ProblemPolicyAccountReason : Inherits GenericVersionObject

    ''' <summary>
    ''' The private field is serialized directly, so the property setter does not run during
    ''' deserialization.
    ''' </summary>
    <DataMember(Name:="ProblemPolicyAccountReasonId")> Private m_ProblemPolicyAccountReasonId As Integer

    ''' <summary>
    ''' With no row supplied, the identifier stays at its default of 0 until it is set.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        ' The row value is an Object converted implicitly to Integer, which compiles only with
        ' Option Strict off. DBNull throws InvalidCastException.
        ProblemPolicyAccountReasonId = dr("problempolicyaccountreason_id")
    End Sub


#Region "Properties"
    Public Property ProblemPolicyAccountReasonId() As Integer
        Get
            Return m_ProblemPolicyAccountReasonId
        End Get
        Set(ByVal Value As Integer)
            m_ProblemPolicyAccountReasonId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
