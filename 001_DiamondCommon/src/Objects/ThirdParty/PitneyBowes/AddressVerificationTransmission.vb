' Records one address verification request and its reply as a policy object: address number, type,
' user, status and source ids, sent and received dates, outgoing and incoming XML, an error
' description, and the address as ordered and as returned. It also owns a collection of result
' code objects, which goes through the DataContract but has no column mapping; the KnownType
' attribute on the class names that element type for the serializer. The Children override
' registers that collection with a getter and a setter, so code that walks an object's children
' through the inherited Children machinery reaches it. Serialization callbacks turn blank strings
' and empty dates into Nothing before writing and back afterwards, so they are not emitted.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Namespace Objects.ThirdParty.PitneyBowes

<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataLoader("Connection_Company", "AddressVerificationTransmission")> _
<DataTable("Connection_Company", "AddressVerificationTransmission", "addressverificationtransmission_id", "addressverificationtransmission_id")> _
<KnownType(GetType(ThirdParty.PitneyBowes.AddressVerificationTransmissionResultCode))> _
Partial Public Class AddressVerificationTransmission
    Inherits InsPolicyObject

    ''' <summary>
    ''' Stays Nothing until the property getter or setter fills it in.
    ''' </summary>
    <DataField("addressverificationtransmission_id")> _
    <DataMember(Name:="AddressVerificationTransmissionId", EmitDefaultValue:=False)> _
    Protected m_AddressVerificationTransmissionId As IdValue

    <DataField("address_num")> _
    <DataMember(Name:="AddressNum", EmitDefaultValue:=False)> _
    Protected m_AddressNum As Integer

    <DataField("thirdpartytype_id")> _
    <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
    Private m_ThirdPartyTypeId As Integer

    <DataField("users_id")> _
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
    Private m_UsersId As Integer

    <DataField("thirdpartystatus_id")> _
    <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
    Private m_ThirdPartyStatusId As Integer

    <DataField("nameaddresssource_id")> _
    <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
    Private m_NameAddressSourceId As Integer


    ''' <summary>
    ''' The sent and received dates go through IsEmpty/SetToNothing before writing and
    ''' IsNothing/SetToEmpty afterwards in the callbacks below.
    ''' </summary>
    <DataField("sent_date")> _
    <DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
    Protected m_SentDate As InsDateTime

    <DataField("received_date")> _
    <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
    Protected m_ReceivedDate As InsDateTime

    <DataField("export_xml")> _
    <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
    Protected m_ExportXML As String

    <DataField("import_xml")> _
    <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
    Protected m_ImportXML As String

    <DataField("system_generated_request")> _
    <DataMember(Name:="SystemGeneratedRequest", EmitDefaultValue:=False)> _
    Protected m_SystemGeneratedRequest As Boolean

    <DataField("error_dscr")> _
    <DataMember(Name:="ErrorDscr", EmitDefaultValue:=False)> _
    Protected m_ErrorDscr As String = String.Empty

    ''' <summary>
    ''' Both address strings start as String.Empty and are among the members the callbacks blank
    ''' before writing, so an empty address is not emitted.
    ''' </summary>
    <DataField("ordered_address")> _
    <DataMember(Name:="OrderedAddress", EmitDefaultValue:=False)> _
    Protected m_OrderedAddress As String = String.Empty

    <DataField("returned_address")> _
    <DataMember(Name:="ReturnedAddress", EmitDefaultValue:=False)> _
    Protected m_ReturnedAddress As String = String.Empty

    ''' <summary>
    ''' Marked NonSerialized and not a DataMember, so it is never written by either serializer;
    ''' after a read it is Nothing again and the Children getter rebuilds it on first use.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of AddressVerificationTransmission)

#Region " Public Properties "

    Public Property AddressVerificationTransmissionId() As IdValue
        Get
            ' Creates the IdValue on first read and keeps it, so callers always get the same
            ' non-Nothing instance.
            If m_AddressVerificationTransmissionId Is Nothing Then
                m_AddressVerificationTransmissionId = New IdValue
            End If
            Return m_AddressVerificationTransmissionId
        End Get
        Set(value As IdValue)
            ' Each setter passes the field, the new value, the property's own name and True to the
            ' inherited SetFieldValue; a renamed property needs its name string changed with it.
            SetFieldValue(m_AddressVerificationTransmissionId, value, "AddressVerificationTransmissionId", True)
        End Set
    End Property

    Public Property AddressNum() As Integer
        Get
            Return m_AddressNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_AddressNum, value, "AddressNum", True)
        End Set
    End Property


    Public Property ThirdPartyTypeId() As Integer
        Get
            Return m_ThirdPartyTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(value As Integer)
            SetFieldValue(m_UsersId, value, "UsersId", True)
        End Set
    End Property

    Public Property ThirdPartyStatusId() As Integer
        Get
            Return m_ThirdPartyStatusId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
        End Set
    End Property

    Public Property NameAddressSourceId() As Integer
        Get
            Return m_NameAddressSourceId
        End Get
        Set(value As Integer)
            SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
        End Set
    End Property

    Public Property SentDate() As InsDateTime
        Get
            Return m_SentDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_SentDate, value, "SentDate", True)
        End Set
    End Property

    Public Property ReceivedDate() As InsDateTime
        Get
            Return m_ReceivedDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
        End Set
    End Property

    Public Property ExportXML() As String
        Get
            Return m_ExportXML
        End Get
        Set(value As String)
            SetFieldValue(m_ExportXML, value, "ExportXML", True)
        End Set
    End Property

    Public Property ImportXML() As String
        Get
            Return m_ImportXML
        End Get
        Set(value As String)
            SetFieldValue(m_ImportXML, value, "ImportXML", True)
        End Set
    End Property

    Public Property SystemGeneratedRequest() As Boolean
        Get
            Return m_SystemGeneratedRequest
        End Get
        Set(value As Boolean)
            SetFieldValue(m_SystemGeneratedRequest, value, "SystemGeneratedRequest", True)
        End Set
    End Property

    Public Property ErrorDscr() As String
        Get
            Return m_ErrorDscr
        End Get
        Set(value As String)
            SetFieldValue(m_ErrorDscr, value, "ErrorDscr", True)
        End Set
    End Property

    Public Property OrderedAddress() As String
        Get
            Return m_OrderedAddress
        End Get
        Set(value As String)
            SetFieldValue(m_OrderedAddress, value, "OrderedAddress", True)
        End Set
    End Property

    Public Property ReturnedAddress() As String
        Get
            Return m_ReturnedAddress
        End Get
        Set(value As String)
            SetFieldValue(m_ReturnedAddress, value, "ReturnedAddress", True)
        End Set
    End Property

    ''' <summary>
    ''' A DataMember without a DataField: it is part of the serialized object but is not tied to a
    ''' column of this object's table.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="AddressVerificationTransmissionResultCode", EmitDefaultValue:=False)>
    Protected m_AddressVerificationTransmissionResultCode As InsCollection(Of AddressVerificationTransmissionResultCode)
    Public Property AddressVerificationTransmissionResultCode() As InsCollection(Of AddressVerificationTransmissionResultCode)
        Get
            ' Creating the collection on first read means callers, and the getter registered in
            ' Children, never receive Nothing.
            If m_AddressVerificationTransmissionResultCode Is Nothing Then
                m_AddressVerificationTransmissionResultCode = New InsCollection(Of ThirdParty.PitneyBowes.AddressVerificationTransmissionResultCode)
            End If
            Return m_AddressVerificationTransmissionResultCode
        End Get
        Set(value As InsCollection(Of AddressVerificationTransmissionResultCode))
            ' This is the only setter in the class that passes False as the last argument; keep
            ' that when changing it.
            SetFieldValue(m_AddressVerificationTransmissionResultCode, value, "AddressVerificationTransmissionResultCode", False)
        End Set
    End Property


    ''' <summary>
    ''' Built on first read and cached in the non-serialized field, so the registration below runs
    ''' once per object instance.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' The new Children instance is handed the base class's Children when it is
                ' created.
                m_Children = New Children(Of AddressVerificationTransmission)(MyBase.Children)
                ' Registers the result code collection under the name
                ' "AddressVerificationTransmissionResultCode" with a getter and a setter lambda,
                ' so code working through Children can read or replace the collection on any
                ' AddressVerificationTransmission.
                m_Children.Add(Of InsCollection(Of ThirdParty.PitneyBowes.AddressVerificationTransmissionResultCode))("AddressVerificationTransmissionResultCode", Function(x As AddressVerificationTransmission) x.AddressVerificationTransmissionResultCode, Sub(x As AddressVerificationTransmission, y As InsCollection(Of ThirdParty.PitneyBowes.AddressVerificationTransmissionResultCode)) x.AddressVerificationTransmissionResultCode = y)
            End If

            Return m_Children
        End Get
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Written out explicitly; it does no work of its own, so fields start from their declared
    ''' initializers.
    ''' </summary>
    Sub New()
    End Sub

#End Region

#Region " Serialization Methods "

    ''' <summary>
    ''' Runs before writing: blank XML and address strings become Nothing, which
    ''' EmitDefaultValue:=False then leaves out; an OrderedAddress holding only spaces is not
    ''' written.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_ExportXML) Then
            m_ExportXML = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ImportXML) Then
            m_ImportXML = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_OrderedAddress) Then
            m_OrderedAddress = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ReturnedAddress) Then
            m_ReturnedAddress = Nothing
        End If
        ' Empty dates are switched to their Nothing state so they are left out too.
        If m_SentDate.IsEmpty() Then
            m_SentDate.SetToNothing()
        End If
        If m_ReceivedDate.IsEmpty() Then
            m_ReceivedDate.SetToNothing()
        End If
    End Sub

    ''' <summary>
    ''' Runs after writing and restores String.Empty and empty dates on the live object, so a
    ''' whitespace-only string reads as String.Empty from then on.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_ExportXML Is Nothing Then
            m_ExportXML = String.Empty
        End If
        If m_ImportXML Is Nothing Then
            m_ImportXML = String.Empty
        End If
        If m_OrderedAddress Is Nothing Then
            m_OrderedAddress = String.Empty
        End If
        If m_ReturnedAddress Is Nothing Then
            m_ReturnedAddress = String.Empty
        End If
        If m_SentDate.IsNothing() Then
            m_SentDate.SetToEmpty()
        End If
        If m_ReceivedDate.IsNothing() Then
            m_ReceivedDate.SetToEmpty()
        End If
    End Sub

    ''' <summary>
    ''' Members left out of the payload arrive as Nothing; setting them back to String.Empty and
    ''' empty dates gives the receiver the same state OnSerializedMethod leaves on the sender.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_ExportXML Is Nothing Then
            m_ExportXML = String.Empty
        End If
        If m_ImportXML Is Nothing Then
            m_ImportXML = String.Empty
        End If
        If m_OrderedAddress Is Nothing Then
            m_OrderedAddress = String.Empty
        End If
        If m_ReturnedAddress Is Nothing Then
            m_ReturnedAddress = String.Empty
        End If
        If m_SentDate.IsNothing() Then
            m_SentDate.SetToEmpty()
        End If
        If m_ReceivedDate.IsNothing() Then
            m_ReceivedDate.SetToEmpty()
        End If
    End Sub

#End Region
End Class
End Namespace
