' Lookup entry for a restricted policy type that adds an integer id and an enabled flag to
' GenericDescriptionSystemObject and exposes both as read-only properties. Values enter only
' through the DataRow load or through data-contract deserialization, which writes the attributed
' private fields directly. The empty constructor leaves the id at 0 and the flag False.
Namespace SystemData

    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RestrictedPolicyType
        Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <System.Runtime.Serialization.DataMember(Name:="RestrictedPolicyTypeId")> _
        Private m_RestrictedPolicyTypeId As Integer

        <System.Runtime.Serialization.DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean

#End Region

#Region " Public Methods "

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

#Region " Private Methods & Functions "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Fields are written directly because the properties have no setters. Convert.ToInt32
            ' and Convert.ToBoolean both throw InvalidCastException on DBNull, and
            ' Convert.ToBoolean turns a numeric enabled value of 0 into False and any other number
            ' into True.
            m_RestrictedPolicyTypeId = Convert.ToInt32(dr.Item("restrictedpolicytype_id"))
            m_Enabled = Convert.ToBoolean(dr.Item("enabled"))
        End Sub


#End Region

#Region " Public Properties "

        Public ReadOnly Property RestrictedPolicyTypeId() As Integer
            Get
                Return m_RestrictedPolicyTypeId
            End Get
        End Property

        Public ReadOnly Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
        End Property

#End Region

    End Class

End Namespace
