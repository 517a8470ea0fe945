' Links a company setting to a company, the two ids together forming the row's key in the
' DataTable attribute. The setting id is an IdValue created on first read, while the company id is
' a plain integer that is serialized only when it is not zero.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

#Region " CompanySettingsCompanyLink Class "

    ''' <summary>
    ''' CompanySettingsCompanyLink object.
    ''' </summary>
    '''<remarks>
    ''' </remarks>
    <System.Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "CompanySettingsCompanyLink", "", "companysettings_id, company_id")>
    <DataFieldMissing("detailstatuscode_id", "added_date")> _
    Public Class CompanySettingsCompanyLink : Inherits InsObject

#Region " Class Member Declarations "

        <DataField("companysettings_id")>
        <DataMember(Name:="CompanySettingsId", EmitDefaultValue:=False)>
        Private m_CompanySettingsId As IdValue
        ''' <summary>
        ''' With EmitDefaultValue:=False a company id of 0 is not written to the serialized form and
        ''' reads back as 0.
        ''' </summary>
        <DataField("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Int32

#End Region

#Region " Class Property Declarations "

        Public Property CompanySettingsId() As IdValue
            Get
                ' First read replaces a missing IdValue with a new empty one, so callers can use
                ' the result without a null check; this write bypasses SetFieldValue.
                If m_CompanySettingsId Is Nothing Then m_CompanySettingsId = New IdValue
                Return m_CompanySettingsId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Me.m_CompanySettingsId, Value, "CompanySettingsId", True)
            End Set
        End Property
        Public Property CompanyId() As Int32
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Me.m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

#End Region

#Region " Class Method Declarations "

#End Region

    End Class

#End Region

End Namespace
