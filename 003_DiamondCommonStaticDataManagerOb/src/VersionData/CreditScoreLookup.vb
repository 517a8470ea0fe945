' Holds a lookup id, a minimum, a maximum and a message, all read from a DataRow by the override.
' The constructors forward to GenericVersionObject, and serialization uses the DataMember names on
' the private fields.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CreditScoreLookup
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="CreditScoreLookupId")> _
    Private m_CreditScoreLookupId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="MinValue")> _
    Private m_MinValue As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="MaxValue")> _
    Private m_MaxValue As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Message")> _
    Private m_Message As String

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
        CreditScoreLookupId = dr("creditscorelookup_id")
        ' The minimum and maximum are loaded independently with no ordering check, so a row
        ' holding 700 and 650 loads exactly as given.
        MinValue = dr("min_value")
        MaxValue = dr("max_value")
        ' Unlike the description columns in the other classes here, message is assigned without
        ' ToString. A DBNull in this column therefore throws InvalidCastException instead of
        ' becoming an empty string.
        Message = dr("message")
    End Sub
#End Region

#Region " Public Properties "
    Public Property CreditScoreLookupId() As Integer
        Get
            Return m_CreditScoreLookupId
        End Get
        Set(ByVal value As Integer)
            m_CreditScoreLookupId = value
        End Set
    End Property
    Public Property MinValue() As Integer
        Get
            Return m_MinValue
        End Get
        Set(ByVal value As Integer)
            m_MinValue = value
        End Set
    End Property
    Public Property MaxValue() As Integer
        Get
            Return m_MaxValue
        End Get
        Set(ByVal value As Integer)
            m_MaxValue = value
        End Set
    End Property
    Public Property Message() As String
        Get
            Return m_Message
        End Get
        Set(ByVal value As String)
            m_Message = value
        End Set
    End Property
#End Region

End Class
End Namespace
