' Holds one premium audit field configuration row. It carries the CompanyStateLOBId it applies to,
' a start and end date, a description, the field type, data type, coverage code and node type ids,
' and a table order. Instances come from a DataRow or DataRowView handed to the base constructors,
' and LoadObjectSpecificFromDataRow converts ten columns into the properties. ToString reports
' only the description, coverage code, data type and field type, so the dates and node type never
' appear in it.
Imports System.Runtime.Serialization
Namespace UIConfigData
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIPremiumAuditFieldConfiguration
        Inherits UIConfigObjectBase
#Region " Member Variables "
        <DataMember(Name:="UIPremiumAuditFieldConfigurationId")> Private m_UIPremiumAuditFieldConfigurationId As Integer
        <DataMember(Name:="CompanyStateLOBId")> Private m_CompanyStateLOBId As Integer
        ''' <summary>
        ''' Date is a value type, so an object that was never loaded reports Date.MinValue here and
        ''' in EndDate rather than Nothing.
        ''' </summary>
        <DataMember(Name:="StartDate")> Private m_StartDate As Date
        <DataMember(Name:="EndDate")> Private m_EndDate As Date
        <DataMember(Name:="Description")> Private m_Description As String
        <DataMember(Name:="UIPremiumAuditFieldTypeId")> Private m_UIPremiumAuditFieldTypeId As Integer
        <DataMember(Name:="UIPremiumAuditDataTypeId")> Private m_UIPremiumAuditDataTypeId As Integer
        ''' <summary>
        ''' This field is Protected rather than Private, so a derived class can set the coverage
        ''' code without going through the property; the contract name stays CoverageCodeId either
        ''' way.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")> Protected m_CoverageCodeId As Integer
        <DataMember(Name:="UIPremiumAuditNodeTypeId")> Private m_UIPremiumAuditNodeTypeId As Integer
        <DataMember(Name:="Tableorder")> Private m_Tableorder As Integer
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
            ' CType and Convert.ToInt32 behave alike here: both throw on DBNull and round a
            ' fractional value to even, so 3.5 loads as 4 and 2.5 as 2.
            CompanyStateLOBId = CType(dr("companystatelob_id"), Integer)
            ' Convert.ToDateTime throws on DBNull, so start_date and end_date must both be filled;
            ' a string column value is parsed using the current culture.
            StartDate = Convert.ToDateTime(dr("start_date"))
            EndDate = Convert.ToDateTime(dr("end_date"))
            Description = Convert.ToString(dr("dscr"))
            ' The data type is read before the field type, the reverse of the field declarations;
            ' the assignments are independent, so the order has no effect on the loaded values.
            UIPremiumAuditDataTypeId = Convert.ToInt32(dr("uipremiumauditdatatype_id"))
            UIPremiumAuditFieldTypeId = Convert.ToInt32(dr("uipremiumauditfieldtype_id"))
            CoverageCodeId = Convert.ToInt32(dr("coveragecode_id"))
            UIPremiumAuditNodeTypeId = Convert.ToInt32(dr("uipremiumauditnodetype_id"))
            Tableorder = Convert.ToInt32(dr("tableorder"))
        End Sub
        Public Overrides Function ToString() As String
            ' With description A, coverage code 10, data type 2 and field type 5 this yields
            ' "Description(A), CoverageCodeId(10), DataType(2), FieldType(5)".
            Return String.Format("Description({0}), CoverageCodeId({1}), DataType({2}), FieldType({3})",
                                 Me.Description, Me.CoverageCodeId, Me.UIPremiumAuditDataTypeId, Me.UIPremiumAuditFieldTypeId)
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
        Public Property CompanyStateLOBId() As Integer
            Get
                Return m_CompanyStateLOBId
            End Get

            Set(value As Integer)
                m_CompanyStateLOBId = value
            End Set
        End Property
        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get

            Set(value As Date)
                m_StartDate = value
            End Set
        End Property
        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get

            Set(value As Date)
                m_EndDate = value
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get

            Set(value As String)
                m_Description = value
            End Set
        End Property
        Public Property UIPremiumAuditFieldTypeId() As Integer
            Get
                Return m_UIPremiumAuditFieldTypeId
            End Get

            Set(value As Integer)
                m_UIPremiumAuditFieldTypeId = value
            End Set
        End Property
        Public Property UIPremiumAuditDataTypeId() As Integer
            Get
                Return m_UIPremiumAuditDataTypeId
            End Get

            Set(value As Integer)
                m_UIPremiumAuditDataTypeId = value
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
        Public Property UIPremiumAuditNodeTypeId() As Integer
            Get
                Return m_UIPremiumAuditNodeTypeId
            End Get

            Set(value As Integer)
                m_UIPremiumAuditNodeTypeId = value
            End Set
        End Property
        Public Property Tableorder() As Integer
            Get
                Return m_Tableorder
            End Get

            Set(value As Integer)
                m_Tableorder = value
            End Set
        End Property
#End Region
    End Class
End Namespace
