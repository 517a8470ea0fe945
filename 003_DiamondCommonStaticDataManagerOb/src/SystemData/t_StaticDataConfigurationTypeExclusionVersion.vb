' Defines two serializable records built on GenericSystemObject for static data configuration
' exclusions. StaticDataConfigurationTypeExclusionVersion ties a configuration type and level to
' an excluded integer value, a CompanyStateLobId and a start and end date.
' StaticDataConfigurationTypeExclusionVersionDetail carries the same version id together with a
' field alias id, a field value and a comparison type id, so each detail can be matched to its
' version by that id. Each class reads its columns by name in its LoadObjectSpecificFromDataRow
' override, reached through DataRow or DataRowView constructors that forward to the base
' constructor.
#Region " Imports Statements "

#End Region

Imports System.Runtime.Serialization

Namespace SystemData
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class StaticDataConfigurationTypeExclusionVersion
    Inherits GenericSystemObject

#Region " Instance Variables "

    <System.Runtime.Serialization.DataMember(Name:="StaticDataConfigurationTypeExclusionVersionId")> _
    Private m_StaticDataConfigurationTypeExclusionVersionId As Integer

    <System.Runtime.Serialization.DataMember(Name:="StaticDataConfigurationTypeId")> _
    Private m_StaticDataConfigurationTypeId As Integer

    <System.Runtime.Serialization.DataMember(Name:="StaticDataConfigurationLevelId")> _
    Private m_StaticDataConfigurationLevelId As Integer

    <System.Runtime.Serialization.DataMember(Name:="ExcludedValue")> _
    Private m_ExcludedValue As Integer

    ''' <summary>
    ''' These three fields are Protected rather than Private, so a derived class can change them
    ''' directly without going through the property setters; they are still serialized under the
    ''' names given.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId")> _
    Protected m_CompanyStateLobId As Integer

    <System.Runtime.Serialization.DataMember(Name:="ConfigurationStartDate")> _
    Protected m_ConfigurationStartDate As DateTime

    ''' <summary>
    ''' Nothing in this class checks that the end date falls after the start date; both are stored
    ''' exactly as loaded or set.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ConfigurationEndDate")> _
    Protected m_ConfigurationEndDate As DateTime

#End Region

#Region " Constructors "

    ''' <summary>
    ''' The parameterless form loads nothing here, so the dates stay at DateTime.MinValue and the
    ''' ids stay at 0 until set.
    ''' </summary>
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
        ' Each id goes through CInt, so a DBNull in any of them throws InvalidCastException and
        ' stops the load with the earlier properties already set.
        Me.StaticDataConfigurationTypeExclusionVersionId = CInt(dr("staticdataconfigurationtypeexclusionversion_id"))
        Me.StaticDataConfigurationTypeId = CInt(dr("staticdataconfigurationtype_id"))
        Me.StaticDataConfigurationLevelId = CInt(dr("staticdataconfigurationlevel_id"))
        ' Read as a whole number: a stored value beyond Int32 range makes CInt throw
        ' OverflowException, and 7.5 would round to 8.
        Me.ExcludedValue = CInt(dr("excluded_value"))
        Me.CompanyStateLobId = CInt(dr("companystatelob_id"))
        ' The value is rendered as text with the current culture and parsed back by
        ' Convert.ToDateTime with the same culture. A DBNull becomes an empty string, which
        ' Convert.ToDateTime rejects with FormatException, so both date columns must hold values.
        Me.ConfigurationStartDate = Convert.ToDateTime(dr("configuration_start_date").ToString)
        Me.ConfigurationEndDate = Convert.ToDateTime(dr("configuration_end_date").ToString)
    End Sub

#End Region

#Region " Public Members "

    Public Property StaticDataConfigurationTypeExclusionVersionId() As Integer
        Get
            Return Me.m_StaticDataConfigurationTypeExclusionVersionId
        End Get
        Set(ByVal Value As Integer)
            Me.m_StaticDataConfigurationTypeExclusionVersionId = Value
        End Set
    End Property

    Public Property StaticDataConfigurationTypeId() As Integer
        Get
            Return Me.m_StaticDataConfigurationTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.m_StaticDataConfigurationTypeId = Value
        End Set
    End Property

    Public Property StaticDataConfigurationLevelId() As Integer
        Get
            Return Me.m_StaticDataConfigurationLevelId
        End Get
        Set(ByVal Value As Integer)
            Me.m_StaticDataConfigurationLevelId = Value
        End Set
    End Property

    Public Property ExcludedValue() As Integer
        Get
            Return Me.m_ExcludedValue
        End Get
        Set(ByVal Value As Integer)
            Me.m_ExcludedValue = Value
        End Set
    End Property

    Public Property CompanyStateLobId() As Integer
        Get
            Return Me.m_CompanyStateLobId
        End Get
        Set(ByVal Value As Integer)
            Me.m_CompanyStateLobId = Value
        End Set
    End Property

    Public Property ConfigurationStartDate() As DateTime
        Get
            Return Me.m_ConfigurationStartDate
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ConfigurationStartDate = Value
        End Set
    End Property

    Public Property ConfigurationEndDate() As DateTime
        Get
            Return Me.m_ConfigurationEndDate
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ConfigurationEndDate = Value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Detail row that names a field by FieldAliasId and pairs it with a text value and a comparison
''' type id, all under one exclusion version id.
''' </summary>
<System.Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class StaticDataConfigurationTypeExclusionVersionDetail
    Inherits GenericSystemObject

#Region " Instance Variables "

    <System.Runtime.Serialization.DataMember(Name:="StaticDataConfigurationTypeExclusionVersionId")> _
    Private m_StaticDataConfigurationTypeExclusionVersionId As Integer

    <System.Runtime.Serialization.DataMember(Name:="FieldAliasId")> _
    Private m_FieldAliasId As Integer

    ''' <summary>
    ''' Kept as text whatever kind of value the field holds; this class does no parsing or
    ''' comparison itself.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="FieldValue")> _
    Private m_FieldValue As String

    <System.Runtime.Serialization.DataMember(Name:="StaticDataConfigurationComparisonTypeId")> _
    Private m_StaticDataConfigurationComparisonTypeId As Integer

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
        Me.StaticDataConfigurationTypeExclusionVersionId = CInt(dr("staticdataconfigurationtypeexclusionversion_id"))
        Me.FieldAliasId = CInt(dr("fieldalias_id"))
        ' ToString turns DBNull into an empty string, so after loading, an absent field_value
        ' cannot be told apart from a stored empty one.
        Me.FieldValue = dr("field_value").ToString
        ' The comparison type id, like the other ids, must be non-null or CInt throws.
        Me.StaticDataConfigurationComparisonTypeId = CInt(dr("staticdataconfigurationcomparisontype_id"))
    End Sub

#End Region

#Region " Properties "

    Public Property StaticDataConfigurationTypeExclusionVersionId() As Integer
        Get
            Return Me.m_StaticDataConfigurationTypeExclusionVersionId
        End Get
        Set(ByVal Value As Integer)
            Me.m_StaticDataConfigurationTypeExclusionVersionId = Value
        End Set
    End Property

    Public Property FieldAliasId() As Integer
        Get
            Return Me.m_FieldAliasId
        End Get
        Set(ByVal Value As Integer)
            Me.m_FieldAliasId = Value
        End Set
    End Property

    Public Property FieldValue() As String
        Get
            Return Me.m_FieldValue
        End Get
        Set(ByVal Value As String)
            Me.m_FieldValue = Value
        End Set
    End Property

    Public Property StaticDataConfigurationComparisonTypeId() As Integer
        Get
            Return Me.m_StaticDataConfigurationComparisonTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.m_StaticDataConfigurationComparisonTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
