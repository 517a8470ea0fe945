' Links an interface configuration to an agency through a link table whose key columns are the two
' ids, and carries the agency's name and code alongside. The constructor puts one fixed tick count
' in both dates and empty strings in both text fields, so a new link starts with empty text rather
' than Nothing. Each setter passes its value and a name to the inherited SetFieldValue. The two
' date setters pass False as the last argument, where the id and text setters pass True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
       DataTable("Connection_Company", "InterfaceConfigAgencyLink", "", "interfaceconfig_id", "agency_id")> _
    Public Class InterfaceConfigAgency : Inherits InsObject
        Public Sub New()
            MyBase.New()

            ' These field writes, like the two below them, skip SetFieldValue.
            m_PCAddedDate = New DateTime(567709344000000000)
            m_LastModifiedDate = New DateTime(567709344000000000)
            ' There are no serialization handlers in this class, and deserialization does not run
            ' the constructor. A deserialized link whose name or code was Nothing when written,
            ' and so omitted, therefore holds Nothing.
            m_AgencyName = String.Empty
            m_agency_code = String.Empty
        End Sub

#Region " Properties "
        <DataField("interfaceconfig_id")> _
          <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> _
          Protected m_InterfaceConfigId As Integer
        Public Property InterfaceConfigId() As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_InterfaceConfigId, Value, "InterfaceConfigId", True)
            End Set
        End Property

        ''' <summary>
        ''' Second key column. An id of 0 is omitted from serialized output and reads back as 0.
        ''' </summary>
        <DataField("agency_id")> _
          <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
          Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        <DataField("pcadded_date")> _
          <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
          Protected m_PCAddedDate As DateTime
        Public Property PCAddedDate() As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal Value As DateTime)
                SetFieldValue(Of DateTime)(m_PCAddedDate, Value, "PCAddedDate", False)
            End Set
        End Property

        <DataField("last_modified_date")> _
          <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
          Protected m_LastModifiedDate As DateTime
        Public Property LastModifiedDate() As DateTime
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal Value As DateTime)
                SetFieldValue(Of DateTime)(m_LastModifiedDate, Value, "LastModifiedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' Name and code carry an extra True argument to DataField that the id and date fields do
        ''' not have.
        ''' </summary>
        <DataField("agency_name", True)> _
          <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
          Protected m_AgencyName As String
        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_AgencyName, Value, "AgencyName", True)
            End Set
        End Property

        ''' <summary>
        ''' The serialized name and the name passed to SetFieldValue are both agency_code, not the
        ''' property name AgencyCode. Code that looks this field up by name must use agency_code,
        ''' and renaming the DataMember changes the serialized form.
        ''' </summary>
        <DataField("agency_code", True)> _
          <DataMember(Name:="agency_code", EmitDefaultValue:=False)> _
          Protected m_agency_code As String
        Public Property AgencyCode() As String
            Get
                Return m_agency_code
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_agency_code, Value, "agency_code", True)
            End Set
        End Property
#End Region

    End Class
End Namespace
