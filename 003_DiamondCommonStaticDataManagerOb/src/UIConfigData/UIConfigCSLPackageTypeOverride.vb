' Holds one package-type override row tied to a CompanyStateLOBId and a date range, readable from
' a DataRow or from contract-serialized data. The DataRow and DataRowView constructors call the
' inherited LoadFromDataRow and LoadFromDataRowView. The override of LoadObjectSpecificFromDataRow
' maps the six columns onto the six DataMember fields through their properties.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace UIConfigData
    ''' <summary>
    ''' The DataMember names, not the m_ field names, form the contract; renaming a private field
    ''' affects only the field-based serialization enabled by Serializable.
    ''' </summary>
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIConfigCSLPackageTypeOverride

        Inherits UIConfigObjectBase

        <DataMember(Name:="UIConfigCSLPackageTypeOverrideId")> _
        Private m_UIConfigCSLPackageTypeOverrideId As Integer
        <DataMember(Name:="CompanyStateLOBId")> _
        Private m_CompanyStateLOBId As Integer
        <DataMember(Name:="UIConfigObjectTypeId")> _
        Private m_UIConfigObjectTypeId As Integer
        <DataMember(Name:="UIConfigPackageTypeId")> _
        Private m_UIConfigPackageTypeId As Integer
        <DataMember(Name:="StartDate")> _
        Private m_StartDate As Date
        <DataMember(Name:="EndDate")> _
        Private m_EndDate As Date

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' No MyBase.New call appears here, so the base parameterless constructor runs first and
        ''' the inherited LoadFromDataRowView loads the row afterwards.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            LoadFromDataRowView(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            LoadFromDataRow(dr)
        End Sub 'New

        ''' <summary>
        ''' Throws if any of the six columns is missing or holds DBNull, since CType to Integer and
        ''' Convert.ToDateTime both reject DBNull with InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIConfigCSLPackageTypeOverrideId = CType(dr("uiconfigcslpackagetypeoverride_id"), Integer)
            CompanyStateLOBId = CType(dr("companystatelob_id"), Integer)
            ' The dates are copied without comparison, so an EndDate earlier than StartDate is
            ' kept as is.
            StartDate = Convert.ToDateTime(dr("start_date"))
            EndDate = Convert.ToDateTime(dr("end_date"))
            ' These reads come after the dates, but their order does not matter because each
            ' assignment writes its own field.
            UIConfigObjectTypeId = CType(dr("uiconfigobjecttype_id"), Integer)
            UIConfigPackageTypeId = CType(dr("uiconfigpackagetype_id"), Integer)
        End Sub 'LoadObjectSpecificFromDataRow

        Public Property UIConfigCSLPackageTypeOverrideId() As Integer
            Get
                Return m_UIConfigCSLPackageTypeOverrideId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigCSLPackageTypeOverrideId = value
            End Set
        End Property

        Public Property CompanyStateLOBId() As Integer
            Get
                Return m_CompanyStateLOBId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLOBId = value
            End Set
        End Property

        Public Property UIConfigObjectTypeId() As Integer
            Get
                Return m_UIConfigObjectTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigObjectTypeId = value
            End Set
        End Property

        Public Property UIConfigPackageTypeId() As Integer
            Get
                Return m_UIConfigPackageTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigPackageTypeId = value
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Date)
                m_EndDate = value
            End Set
        End Property
    End Class
End Namespace
