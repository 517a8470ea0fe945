' Maps one row of the AgencyProfile table, pairing an agency id with a profile type id and a
' string value, for DataContract and binary serialization. Every setter goes through the inherited
' SetFieldValue. Unlike the other classes here, it carries a DataLoader attribute and defines no
' serialization callbacks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    ''' <summary>
    '''     AgencyProfile object
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <DataLoader("Connection_Company", "AgencyProfile")>
    <DataTable("Connection_Company", "AgencyProfile", "agencyprofile_id", "agencyprofile_id")>
    <DataFieldMissing("added_date")>
    Public Class AgencyProfile
        Inherits InsTableObject

#Region " Member Variables "

        ''' <summary>
        ''' Starts at -1 rather than 0. Because -1 is not the Integer default,
        ''' EmitDefaultValue:=False still writes it. An explicit 0 is omitted, and since
        ''' initializers do not run on a DataContract read, it comes back as 0.
        ''' </summary>
        <DataField("agencyprofile_id")>
        <DataMember(Name:="AgencyProfileId", EmitDefaultValue:=False)>
        Protected m_AgencyProfileId As Integer = -1

        <DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' With no callbacks in this class, an empty string is written as is, while Nothing is
        ''' omitted and reads back as Nothing. This property can therefore return either value.
        ''' </summary>
        <DataField("agencyprofile_value")>
        <DataMember(Name:="AgencyProfileValue", EmitDefaultValue:=False)>
        Protected m_AgencyProfileValue As String

        <DataField("agencyprofiletype_id")>
        <DataMember(Name:="AgencyProfileTypeId", EmitDefaultValue:=False)>
        Protected m_AgencyProfileTypeId As Integer


        Public Property AgencyProfileId As Integer
            Get
                Return m_AgencyProfileId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AgencyProfileId, value, "AgencyProfileId", True)
            End Set
        End Property
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        Public Property AgencyProfileValue As String
            Get
                Return m_AgencyProfileValue
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AgencyProfileValue, value, "AgencyProfileValue", True)
            End Set
        End Property
        Public Property AgencyProfileTypeId As Integer
            Get
                Return m_AgencyProfileTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AgencyProfileTypeId, value, "AgencyProfileTypeId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
