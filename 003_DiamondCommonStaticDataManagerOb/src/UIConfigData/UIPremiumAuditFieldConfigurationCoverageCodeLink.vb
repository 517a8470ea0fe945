' Pairs one premium audit field configuration id with one coverage code id, loaded from a DataRow
' or DataRowView through the base constructors or set directly. LoadObjectSpecificFromDataRow
' reads the two id columns, and ToString prints both.
Imports System.Runtime.Serialization
Namespace UIConfigData
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIPremiumAuditFieldConfigurationCoverageCodeLink
        Inherits UIConfigObjectBase
#Region " Member Variables "
        <DataMember(Name:="UIPremiumAuditFieldConfigurationId")> Private m_UIPremiumAuditFieldConfigurationId As Integer
        ''' <summary>
        ''' Protected rather than Private, so derived classes can reach the coverage code id
        ''' directly; serialization still uses the CoverageCodeId contract name.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")> Protected m_CoverageCodeId As Integer
#End Region
#Region " Constructors "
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
#Region " Public And Overrides Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIPremiumAuditFieldConfigurationId = Convert.ToInt32(dr("uipremiumauditfieldconfiguration_id"))
            ' Both ids go through Convert.ToInt32, so a DBNull in either column throws; if only
            ' coveragecode_id fails, the configuration id has already been assigned.
            CoverageCodeId = Convert.ToInt32(dr("coveragecode_id"))
        End Sub
        Public Overrides Function ToString() As String
            Return String.Format("UIPremiumAuditFieldConfigurationId({0}), CoverageCodeId({1})",
                                 Me.UIPremiumAuditFieldConfigurationId, Me.CoverageCodeId)
        End Function
#End Region
#Region " Properties "
        Public Property UIPremiumAuditFieldConfigurationId() As Integer
            Get
                Return m_UIPremiumAuditFieldConfigurationId
            End Get

            Set(value As Integer)
                m_UIPremiumAuditFieldConfigurationId = value
            End Set
        End Property
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get

            Set(value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property
#End Region
    End Class
End Namespace
