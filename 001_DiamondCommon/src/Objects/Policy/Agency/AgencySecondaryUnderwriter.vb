' Links an agency to an underwriter user and an underwriting type, one row per link, identified by
' its own AgencySecondaryUnderwriterId. All four properties store through the inherited
' SetFieldValue with the property name, and each backing field is a DataMember that is omitted
' when it holds its type's default.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataLoader("Connection_Company", "AgencySecondaryUnderwriter")>
<DataTable("Connection_Company", "AgencySecondaryUnderwriter", "agencysecondaryunderwriter_id", "agencysecondaryunderwriter_id")>
Public Class AgencySecondaryUnderwriter
    Inherits InsTableObject

#Region "Fields"

    ''' <summary>
    ''' A new object starts at -1 rather than 0. Since -1 is not the Integer default, it is still
    ''' emitted even with EmitDefaultValue False. An id of 0 is omitted, and because deserialization
    ''' does not run field initializers, a missing member comes back as 0, not -1.
    ''' </summary>
    <DataMember(Name:="AgencySecondaryUnderwriterId", EmitDefaultValue:=False)>
    <DataField("agencysecondaryunderwriter_id")>
    Protected m_AgencySecondaryUnderwriterId As Integer = -1

    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    <DataField("agency_id")>
    Protected m_AgencyId As Integer

    <DataMember(Name:="UnderwriterUsersId", EmitDefaultValue:=False)>
    <DataField("underwriter_users_id")>
    Protected m_UnderwriterUsersId As Integer

    ''' <summary>
    ''' Stored as a Byte, so only 0 to 255 fit, and converting a larger Integer such as 300 raises
    ''' an OverflowException. A value of 0 is omitted on serialization.
    ''' </summary>
    <DataMember(Name:="UnderwritingTypeId", EmitDefaultValue:=False)>
    <DataField("underwritingtype_id")>
    Protected m_UnderwritingTypeId As Byte

#End Region

#Region "Properties"

    ''' <remarks>
    ''' The unique identifier, primary key, of the secondary underwriter for the agency.
    ''' </remarks>
    Public Property AgencySecondaryUnderwriterId() As Integer
        Get
            Return m_AgencySecondaryUnderwriterId
        End Get
        Set(ByVal value As Integer)

            Me.SetFieldValue(m_AgencySecondaryUnderwriterId, value, "AgencySecondaryUnderwriterId", True)
        End Set
    End Property

    ''' <remarks>
    ''' The unique identifier, primary key, of the agency.
    ''' </remarks>
    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)

            Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    ''' <remarks>
    ''' The unique identifier, primary key, of the secondary underwriter.
    ''' </remarks>
    Public Property UnderwriterUsersId() As Integer
        Get
            Return m_UnderwriterUsersId
        End Get
        Set(ByVal value As Integer)

            Me.SetFieldValue(m_UnderwriterUsersId, value, "UnderwriterUsersId", True)
        End Set
    End Property

    ''' <remarks>
    ''' The unique identifier, primary key, of the underwriting type.
    ''' </remarks>
    Public Property UnderwritingTypeId() As Byte
        Get
            Return m_UnderwritingTypeId
        End Get
        Set(ByVal value As Byte)

            Me.SetFieldValue(m_UnderwritingTypeId, value, "UnderwritingTypeId", True)
        End Set
    End Property

#End Region

End Class
End Namespace
