' Maps a row of vAgency to a serializable agency record: ids, names, code, status, phone, a
' display address and three external agency numbers. Properties read fields directly and write
' through the inherited SetFieldValue, passing the property name; UnformattedDisplayAddress is the
' only derived value. Three serialization hooks work on the same eleven string fields. Blank
' strings are set to Nothing before serializing, so EmitDefaultValue:=False leaves them out, and
' are set to String.Empty after serializing and after deserializing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' The key array holds only agency_id, so that column alone identifies a row.
    ''' </summary>
    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "vAgency", "", New String() {"agency_id"})>
    Public Class AgencySetup
        Inherits InsObject
        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Data Members"
        ''' <summary>
        ''' Integer ids, like the Boolean and DateTime fields, use EmitDefaultValue:=False, so 0 is
        ''' not written and reads back as 0.
        ''' </summary>
        <DataField("agency_id"), _
            DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
            Protected m_AgencyId As Integer

        <DataField("agencygroup_id"), _
            DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)> _
            Protected m_AgencyGroupId As Integer

        <DataField("asr_users_id"), _
            DataMember(Name:="ASRUsersId", EmitDefaultValue:=False)> _
            Protected m_ASRUsersId As Integer

        <DataField("nameaddresssource_id"), _
            DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
            Protected m_NameAddressSourceId As Integer

        ''' <summary>
        ''' Column commercial_name1 is exposed as AgencyName both on the wire and in code, so a
        ''' search for the column name will not find the property.
        ''' </summary>
        <DataField("commercial_name1"), _
          DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
          Protected m_AgencyName As String = String.Empty

        <DataField("commercial_name2"), _
         DataMember(Name:="CommercialName2", EmitDefaultValue:=False)> _
         Protected m_CommercialName2 As String = String.Empty

        ''' <summary>
        ''' Column agencygroupname, DataMember AgencyGroupName and property AgencyGroup all refer to
        ''' this one field. The setter reports the change under the name AgencyGroup.
        ''' </summary>
        <DataField("agencygroupname"), _
            DataMember(Name:="AgencyGroupName", EmitDefaultValue:=False)> _
            Protected m_AgencyGroup As String = String.Empty

        <DataField("code"), _
            DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
            Protected m_AgencyCode As String = String.Empty

        <DataField("printertypedscr"), _
            DataMember(Name:="PrinterTypeDescription", EmitDefaultValue:=False)> _
            Protected m_PrinterTypeDescription As String = String.Empty

        ''' <summary>
        ''' CloseDate is a plain DateTime that none of the hooks touch. With
        ''' EmitDefaultValue:=False, a value equal to DateTime.MinValue, its default, is left out of
        ''' serialized output and comes back as MinValue.
        ''' </summary>
        <DataField("close_date"), _
            DataMember(Name:="CloseDate", EmitDefaultValue:=False)> _
            Protected m_CloseDate As DateTime

        ''' <summary>
        ''' False is the Boolean default, so an AgencyStatus of False is omitted when serialized and
        ''' reads back as False.
        ''' </summary>
        <DataField("status"), _
            DataMember(Name:="AgencyStatus", EmitDefaultValue:=False)> _
            Protected m_AgencyStatus As Boolean

        <DataField("phone_num"), _
            DataMember(Name:="AgencyBusinessPhone", EmitDefaultValue:=False)> _
            Protected m_AgencyBusinessPhone As String = String.Empty

        <DataField("display_address"), _
      DataMember(Name:="AgencyAddress", EmitDefaultValue:=False)> _
      Protected m_AgencyAddress As String = String.Empty

        <DataField("status_description"), _
        DataMember(Name:="StatusDescription", EmitDefaultValue:=False)> _
        Protected m_StatusDescription As String = String.Empty

        ''' <summary>
        ''' Unlike the strings above, the three external numbers have no initializer. On a newly
        ''' constructed object they are Nothing until set or until a serialization hook turns them
        ''' into String.Empty.
        ''' </summary>
        <DataField("external_agency_number_1"), _
        DataMember(Name:="ExternalAgencyNumber1", EmitDefaultValue:=False)> _
        Protected m_ExternalAgencyNumber1 As String

        <DataField("external_agency_number_2"), _
        DataMember(Name:="ExternalAgencyNumber2", EmitDefaultValue:=False)> _
        Protected m_ExternalAgencyNumber2 As String

        <DataField("external_agency_number_3"), _
       DataMember(Name:="ExternalAgencyNumber3", EmitDefaultValue:=False)> _
       Protected m_ExternalAgencyNumber3 As String

#End Region

#Region "Properties"
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As Integer)
                ' Each setter passes the backing field and the property name to the inherited
                ' SetFieldValue instead of assigning the field, so writes go through InsObject;
                ' getters read the field directly.
                SetFieldValue(Me.m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property AgencyGroupId() As Integer
            Get
                Return Me.m_AgencyGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_AgencyGroupId, value, "AgencyGroupId", True)
            End Set
        End Property

        Public Property ASRUsersId() As Integer
            Get
                Return Me.m_ASRUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ASRUsersId, value, "ASRUsersId", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property AgencyName() As String
            Get
                Return Me.m_AgencyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_AgencyName, value, "AgencyName", True)
            End Set
        End Property

        Public Property CommercialName2() As String
            Get
                Return Me.m_CommercialName2
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_CommercialName2, value, "CommercialName2", True)
            End Set
        End Property

        Public Property AgencyGroup() As String
            Get
                Return Me.m_AgencyGroup
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_AgencyGroup, value, "AgencyGroup", True)
            End Set
        End Property

        Public Property AgencyCode() As String
            Get
                Return Me.m_AgencyCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_AgencyCode, value, "AgencyCode", True)
            End Set
        End Property

        Public Property PrinterTypeDescription() As String
            Get
                Return Me.m_PrinterTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_PrinterTypeDescription, value, "PrinterTypeDescription", True)
            End Set
        End Property

        Public Property CloseDate() As DateTime
            Get
                Return Me.m_CloseDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Me.m_CloseDate, value, "CloseDate", True)
            End Set
        End Property

        Public Property AgencyStatus() As Boolean
            Get
                Return Me.m_AgencyStatus
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_AgencyStatus, value, "AgencyStatus", True)
            End Set
        End Property

        Public Property AgencyBusinessPhone() As String
            Get
                Return Me.m_AgencyBusinessPhone
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_AgencyBusinessPhone, value, "AgencyBusinessPhone", True)
            End Set
        End Property

        Public Property AgencyAddress() As String
            Get
                Return Me.m_AgencyAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_AgencyAddress, value, "AgencyAddress", True)
            End Set
        End Property

        ''' <summary>
        ''' Replaces each exact Environment.NewLine sequence in AgencyAddress with one space and
        ''' leaves the stored value unchanged. For example, "12 Main St" &amp; Environment.NewLine
        ''' &amp; "Springfield" gives "12 Main St Springfield". A line break in any other form stays
        ''' in the result.
        ''' </summary>
        Public ReadOnly Property UnformattedDisplayAddress() As String
            Get
                Return AgencyAddress.Replace(System.Environment.NewLine, " ")
            End Get
        End Property

        Public Property StatusDescription() As String
            Get
                Return Me.m_StatusDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_StatusDescription, Value, "StatusDescription", True)
            End Set
        End Property

        Public Property ExternalAgencyNumber1() As String
            Get
                Return Me.m_ExternalAgencyNumber1
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_ExternalAgencyNumber1, Value, "ExternalAgencyNumber1", True)
            End Set
        End Property
        ''' <summary>
        ''' get set the ExternalAgencyNumber2  
        ''' </summary>
        Public Property ExternalAgencyNumber2() As String
            Get
                Return Me.m_ExternalAgencyNumber2
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_ExternalAgencyNumber2, Value, "ExternalAgencyNumber2", True)
            End Set
        End Property
        ''' <summary>
        ''' get set the ExternalAgencyNumber3  
        ''' </summary>
        Public Property ExternalAgencyNumber3() As String
            Get
                Return Me.m_ExternalAgencyNumber3
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_ExternalAgencyNumber3, Value, "ExternalAgencyNumber3", True)
            End Set
        End Property
#End Region

#Region "Serialization"
        ''' <summary>
        ''' Runs just before serialization. Each empty or whitespace-only string becomes Nothing, so
        ''' EmitDefaultValue:=False drops it from the output. For example, an AgencyCode of "  " is
        ''' not written at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AgencyName) Then m_AgencyName = Nothing
            If String.IsNullOrWhiteSpace(m_CommercialName2) Then m_CommercialName2 = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyGroup) Then m_AgencyGroup = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
            If String.IsNullOrWhiteSpace(m_PrinterTypeDescription) Then m_PrinterTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyBusinessPhone) Then m_AgencyBusinessPhone = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyAddress) Then m_AgencyAddress = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAgencyNumber1) Then m_ExternalAgencyNumber1 = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAgencyNumber2) Then m_ExternalAgencyNumber2 = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalAgencyNumber3) Then m_ExternalAgencyNumber3 = Nothing
            If String.IsNullOrWhiteSpace(m_StatusDescription) Then m_StatusDescription = Nothing
        End Sub

        ''' <summary>
        ''' Runs after serialization and undoes OnSerializing on the live object. Nulled strings
        ''' come back as String.Empty, not as their original text, so "  " becomes String.Empty.
        ''' External numbers that were never set also end up as String.Empty. The order of the lines
        ''' here does not matter, because each field is handled on its own.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_StatusDescription Is Nothing Then m_StatusDescription = String.Empty
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
            If m_CommercialName2 Is Nothing Then m_CommercialName2 = String.Empty
            If m_AgencyGroup Is Nothing Then m_AgencyGroup = String.Empty
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_PrinterTypeDescription Is Nothing Then m_PrinterTypeDescription = String.Empty
            If m_AgencyBusinessPhone Is Nothing Then m_AgencyBusinessPhone = String.Empty
            If m_AgencyAddress Is Nothing Then m_AgencyAddress = String.Empty
            If m_ExternalAgencyNumber1 Is Nothing Then m_ExternalAgencyNumber1 = String.Empty
            If m_ExternalAgencyNumber2 Is Nothing Then m_ExternalAgencyNumber2 = String.Empty
            If m_ExternalAgencyNumber3 Is Nothing Then m_ExternalAgencyNumber3 = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization does not run the constructor or field initializers, so any string member
        ''' missing from the input would stay Nothing. This sets all eleven to String.Empty,
        ''' including the three external numbers.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_StatusDescription Is Nothing Then m_StatusDescription = String.Empty
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
            If m_CommercialName2 Is Nothing Then m_CommercialName2 = String.Empty
            If m_AgencyGroup Is Nothing Then m_AgencyGroup = String.Empty
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_PrinterTypeDescription Is Nothing Then m_PrinterTypeDescription = String.Empty
            If m_AgencyBusinessPhone Is Nothing Then m_AgencyBusinessPhone = String.Empty
            If m_AgencyAddress Is Nothing Then m_AgencyAddress = String.Empty
            If m_ExternalAgencyNumber1 Is Nothing Then m_ExternalAgencyNumber1 = String.Empty
            If m_ExternalAgencyNumber2 Is Nothing Then m_ExternalAgencyNumber2 = String.Empty
            If m_ExternalAgencyNumber3 Is Nothing Then m_ExternalAgencyNumber3 = String.Empty
        End Sub
#End Region

    End Class
End Namespace
