Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

'Table Structure Info
'--------------------
'interfaceconfig_id |int(32)        |h
'company_id         |int(32)        |h
'state_id           |int(32)        |h
'lob_id             |int(32)        |h
'eff_date           |datetime(8)    |h
'exp_date           |datetime(8)    |h
'pcadded_date       |datetime(8)    |h
'last_modified_date |datetime(8)    |h
'--------------------

''' <summary>
'''     Represents configuration for interface across the company, state, line of business level.
''' </summary>
''' <remarks>
'''     Inherits From: InsObject
'''     Implements: ICloneable
''' 
'''     Table Name: InterfaceConfigCSLLink
''' </remarks>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
Attributes.DataTable("Connection_Company", "InterfaceConfigCSLLink", "", "interfaceconfig_id", "company_id", "lob_id", "state_id", "eff_date", "exp_date")>
Public Class InterfaceConfigCSL
    Inherits InsObject

#Region "Variable Declarations"

    ''' <summary>
    '''     the 'InterfaceConfigId' is unique identifier for current Configuration
    ''' </summary>
    <DataMember(name:="InterfaceConfigId", EmitDefaultValue:=False), Attributes.DataField("interfaceconfig_id")> _
    Protected m_InterfaceConfigId As Integer

    ''' <summary>
    '''     Company id.
    ''' </summary>
    <DataMember(name:="CompanyId", EmitDefaultValue:=False), Attributes.DataField("company_id")> _
     Protected m_CompanyId As Integer

    ''' <summary>
    '''     State id.
    ''' </summary>
    <DataMember(name:="StateId", EmitDefaultValue:=False), Attributes.DataField("state_id")> _
    Protected m_StateId As Integer

    ''' <summary>
    ''' 	Line of business id.
    ''' </summary>
    <DataMember(name:="LobId", EmitDefaultValue:=False), Attributes.DataField("lob_id")> _
    Protected m_LobId As Integer

    ''' <summary>
    '''     Effective Date filter for interfaces.
    ''' </summary>
    <DataMember(name:="EffectiveDate", EmitDefaultValue:=False), Attributes.DataField("eff_date")> _
     Protected m_EffectiveDate As Date

    ''' <summary>
    '''     Expiration Date filter for interfaces.
    ''' </summary>
    <DataMember(name:="ExpirationDate", EmitDefaultValue:=False), Attributes.DataField("exp_date")> _
     Protected m_ExpirationDate As Date

    ''' <summary>
    ''' 	Date of record creation date.
    ''' </summary>
    <DataMember(name:="PCAddedDate", EmitDefaultValue:=False), Attributes.DataField("pcadded_date")> _
    Protected m_PCAddedDate As Date = New Date(1800, 1, 1)

    ''' <summary>
    ''' 	Date of last modification of current record.
    ''' </summary>
    <DataMember(name:="LastModifiedDate", EmitDefaultValue:=False), Attributes.DataField("last_modified_date")> _
    Protected m_LastModifiedDate As Date = New Date(1800, 1, 1)

#End Region

#Region "Properties"

    ''' <summary>
    ''' This class has no string fields, so it carries none of the empty-string serialization
    ''' handlers that the other records here use.
    ''' </summary>
    Public Property InterfaceConfigId As Integer
        Get
            Return m_InterfaceConfigId
        End Get
        Set(value As Integer)
            SetFieldValue(m_InterfaceConfigId, value, "InterfaceConfigId", True)
        End Set
    End Property

    ''' <summary>
    ''' Zero ids for company, state or line of business are omitted when written and read back as 0.
    ''' </summary>
    Public Property CompanyId As Integer
        Get
            Return m_CompanyId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CompanyId, value, "CompanyId", True)
        End Set
    End Property

    Public Property StateId As Integer
        Get
            Return m_StateId
        End Get
        Set(value As Integer)
            SetFieldValue(m_StateId, value, "StateId", True)
        End Set
    End Property

    Public Property LobId As Integer
        Get
            Return m_LobId
        End Get
        Set(value As Integer)
            SetFieldValue(m_LobId, value, "LobId", True)
        End Set
    End Property

    ''' <summary>
    ''' m_EffectiveDate has no initializer, so an unset value is Date.MinValue (0001-01-01), not the
    ''' 1800-01-01 used for PCAddedDate. At that value EmitDefaultValue leaves it out of the output,
    ''' and the reader gets Date.MinValue back.
    ''' </summary>
    Public Property EffectiveDate As Date
        Get
            Return m_EffectiveDate
        End Get
        Set(value As Date)
            SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
        End Set
    End Property

    ''' <summary>
    ''' An unset expiration is also Date.MinValue, so it is earlier than every real date, including
    ''' this record's own effective date.
    ''' </summary>
    Public Property ExpirationDate As Date
        Get
            Return m_ExpirationDate
        End Get
        Set(value As Date)
            SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
        End Set
    End Property

    ''' <summary>
    ''' This is initialised to 1800-01-01, which differs from the Date default, so it is written
    ''' even before the record is loaded.
    ''' </summary>
    Public Property PCAddedDate As Date
        Get
            Return m_PCAddedDate
        End Get
        Set(value As Date)
            ' The added and modified dates pass False as the last SetFieldValue argument, where
            ' every other field in this class passes True.
            SetFieldValue(m_PCAddedDate, value, "PCAddedDate", False)
        End Set
    End Property

    Public Property LastModifiedDate As Date
        Get
            Return m_LastModifiedDate
        End Get
        Set(value As Date)
            SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate", False)
        End Set
    End Property

#End Region

End Class 'InterfaceConfigCSL

End Namespace 'ThirdParty
