' Builds and parses comma-separated keys that point a system email at a policy image, client,
' claim, claim vehicle, claimant, claim feature or agency. It also defines the data-contract
' objects for an outgoing email, its attachments and files, and rows from the email configuration
' address and option tables. The Get...SystemEmailKey functions write keys such as "P,12,3".
' GetAttachmentKey reads such a key back into an AttachKeys with a numeric attachment level and
' the ids. The two configuration classes send writes through SetFieldValue and keep their string
' field non-null in memory, while letting it travel as null when blank.
Option Strict On
Option Explicit On
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Channels
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Objects.Messages
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Extensions

Namespace Objects.SystemEmail
    ''' <summary>
    ''' Each Get function writes a level prefix followed by the ids, joined by commas.
    ''' GetAttachmentKey depends on these exact prefixes and positions, so any format change here
    ''' needs a matching change in its Select Case.
    ''' </summary>
    Public Module Common
        ''' <summary>
        ''' Example: policyId 12 and policyImageNum 3 give "P,12,3". The integers are formatted with
        ''' the current culture, so a negative id gives a leading minus sign, as in "P,-5,3".
        ''' </summary>
        Public Function GetPolicySystemEmailKey(ByVal policyId As Integer, ByVal policyImageNum As Integer) As String
            Return String.Format("P,{0},{1}", policyId, policyImageNum)
        End Function
        Public Function GetClientSystemEmailKey(ByVal clientId As Integer) As String
            Return String.Format("C,{0}", clientId)
        End Function
        Public Function GetClaimControlSystemEmailKey(ByVal claimControlId As Integer) As String
            Return String.Format("CC,{0}", claimControlId)
        End Function
        ''' <summary>
        ''' The claim vehicle, claimant and feature keys all lead with the claim control id. A
        ''' claimant key "CL,7,2" and a feature key "CF,7,2,4" therefore differ only in their prefix
        ''' and the trailing feature number.
        ''' </summary>
        Public Function GetClaimVehicleSystemEmailKey(ByVal claimControlId As Integer, ByVal claimVehicleNum As Integer) As String
            Return String.Format("CV,{0},{1}", claimControlId, claimVehicleNum)
        End Function
        Public Function GetClaimantSystemEmailKey(ByVal claimControlId As Integer, ByVal claimantNum As Integer) As String
            Return String.Format("CL,{0},{1}", claimControlId, claimantNum)
        End Function
        Public Function GetClaimFeatureSystemEmailKey(ByVal claimControlId As Integer, ByVal claimantNum As Integer, ByVal claimFeatureNum As Integer) As String
            Return String.Format("CF,{0},{1},{2}", claimControlId, claimantNum, claimFeatureNum)
        End Function
        Public Function GetAgencySystemEmailKey(ByVal agencyId As Integer) As String
            Return String.Format("A,{0}", agencyId)
        End Function
        ''' <summary>
        ''' Splits the key on commas and uses the first element to pick the level and the ids to
        ''' fill. Elements beyond those a prefix reads are ignored. A Nothing key throws on Split. A
        ''' key with too few elements throws IndexOutOfRangeException when the missing position is
        ''' read.
        ''' </summary>
        Public Function GetAttachmentKey(key As String) As Attachments.AttachKeys
            Dim retAttachKeys As New Attachments.AttachKeys
            Dim keyArray As String() = key.Split(","c)
            Dim attachLevel = keyArray(0)
            Select Case attachLevel
                Case "P"
                    ' Each prefix maps to one fixed level number. Example: "CF,7,2,4" reaches the
                    ' "CF" case and gives AttachmentLevel 13, ClaimControlId 7, ClaimantNum 2 and
                    ' ClaimFeatureNum 4.
                    retAttachKeys.AttachmentLevel = 2
                    ' Convert.ToInt32 on a string throws FormatException for text that is not an
                    ' integer and OverflowException for a value outside the Int32 range. A
                    ' malformed id therefore fails the whole call rather than returning partial
                    ' keys.
                    retAttachKeys.PolicyId = Convert.ToInt32(keyArray(1))
                    retAttachKeys.PolicyImageNum = Convert.ToInt32(keyArray(2))
                Case "C"
                    retAttachKeys.AttachmentLevel = 1
                    retAttachKeys.ClientId = Convert.ToInt32(keyArray(1))
                Case "CC"
                    retAttachKeys.AttachmentLevel = 3
                    retAttachKeys.ClaimControlId = Convert.ToInt32(keyArray(1))
                Case "CV"
                    retAttachKeys.AttachmentLevel = 12
                    retAttachKeys.ClaimControlId = Convert.ToInt32(keyArray(1))
                    retAttachKeys.ClaimVehicleNum = Convert.ToInt32(keyArray(2))
                Case "CL"
                    retAttachKeys.AttachmentLevel = 9
                    retAttachKeys.ClaimControlId = Convert.ToInt32(keyArray(1))
                    retAttachKeys.ClaimantNum = Convert.ToInt32(keyArray(2))
                Case "CF"
                    retAttachKeys.AttachmentLevel = 13
                    retAttachKeys.ClaimControlId = Convert.ToInt32(keyArray(1))
                    retAttachKeys.ClaimantNum = Convert.ToInt32(keyArray(2))
                    retAttachKeys.ClaimFeatureNum = Convert.ToInt32(keyArray(3))
                Case "A"
                    retAttachKeys.AttachmentLevel = 11
                    retAttachKeys.AgencyId = Convert.ToInt32(keyArray(1))
                ' An unrecognised prefix discards the object built above and returns Nothing, so
                ' callers must test the result before reading its fields.
                Case Else
                    retAttachKeys = Nothing
            End Select

            Return retAttachKeys
        End Function
    End Module
    ''' <summary>
    ''' Carries one outgoing message: its addresses, content, attachments, the system email type and
    ''' key, and the sending user. The list and collection properties start empty when built with
    ''' New. A data-contract deserializer does not run these initializers, though, so a received
    ''' message can hold Nothing where a member was absent.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Attachment))>
    Public Class EmailMessage
        Inherits InsObject

        ''' <summary>
        ''' Both this field's NonSerialized attribute and the property's IgnoreDataMember keep the
        ''' sent bytes out of runtime and data-contract serialization. After any round trip,
        ''' SentMessage is Nothing.
        ''' </summary>
        <NonSerialized()>
        Private m_SentMessage As Byte()

        ''' <summary>
        ''' Returns or sets the message subject.
        ''' </summary>
        <DataMember> Public Property Subject As String

        ''' <summary>
        ''' Returns or sets the message body.
        ''' </summary>
        <DataMember> Public Property Body As String

        ''' <summary>
        ''' Returns or sets the message importance.
        ''' </summary>
        <DataMember> Public Property HighImportance As Boolean

        ''' <summary>
        ''' Returns or sets the from address.
        ''' </summary>
        <DataMember> Public Property FromAddress As String

        ''' <summary>
        ''' Returns or sets the to addresses.
        ''' </summary>
        <DataMember> Public Property ToAddresses As List(Of String) = New List(Of String)

        ''' <summary>
        ''' Returns or sets the Cc addresses.
        ''' </summary>
        <DataMember> Public Property CcAddresses As List(Of String) = New List(Of String)

        ''' <summary>
        ''' Returns or sets the Bcc addresses.
        ''' </summary>
        <DataMember> Public Property BccAddresses As List(Of String) = New List(Of String)

        ''' <summary>
        ''' Returns or sets the reply addresses.
        ''' </summary>
        <DataMember> Public Property ReplyAddresses As List(Of String) = New List(Of String)

        ''' <summary>
        ''' Returns or sets the attachments.
        ''' </summary>
        <DataMember> Public Property Attachments As InsCollection(Of Objects.SystemEmail.Attachment) = New InsCollection(Of Objects.SystemEmail.Attachment)

        ''' <summary>
        ''' Returns or sets the attachmentlists.
        ''' </summary>
        <DataMember> Public Property AttachmentLists As InsCollection(Of AttachmentList) = New InsCollection(Of AttachmentList)

        ''' <summary>
        ''' Returns or sets the system email type id.
        ''' </summary>
        <DataMember> Public Property SystemEmailTypeId As Integer

        ''' <summary>
        ''' Returns or sets the system email key.
        ''' </summary>
        <DataMember> Public Property Key As String

        ''' <summary>
        ''' Returns or sets the attachment type id.
        ''' </summary>
        <DataMember> Public Property AttachmentTypeId As Integer

        ''' <summary>
        ''' Returns or sets the Users Id.
        ''' </summary>
        <DataMember> Public Property UsersId As Integer

        ''' <summary>
        ''' Returns or sets the SentMessage.
        ''' </summary>
        <IgnoreDataMember()>
        Public Property SentMessage As Byte()
            Get
                Return m_SentMessage
            End Get
            Set(value As Byte())
                m_SentMessage = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds one attachment's bytes with its name, length and content type. ContentLength is set
    ''' separately and is not derived from DataStream here, so the two can disagree unless the
    ''' caller keeps them in step.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Attachment
        Inherits InsObject

        ''' <summary>
        ''' Returns or sets the Filename.
        ''' </summary>
        <DataMember> Public Property FileName As String

        ''' <summary>
        ''' Returns or sets the DataStream.
        ''' </summary>
        <DataMember> Public Property DataStream As Byte()

        ''' <summary>
        ''' Returns or sets the ContentLength.
        ''' </summary>
        <DataMember> Public Property ContentLength As Long

        ''' <summary>
        ''' Returns or sets the ContentType.
        ''' </summary>
        <DataMember> Public Property ContentType As String

    End Class
    ''' <summary>
    ''' Describes a request to send a system email to a single ToAddress for the record named by
    ''' Key. Attachments are referenced through AttachmentLists, and an extra file can be supplied
    ''' directly through FileManagerFile.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SystemEmailrequest
        Inherits InsObject

        ''' <summary>
        ''' Returns or sets the ToAddress.
        ''' </summary>
        <DataMember> Public Property ToAddress As String

        ''' <summary>
        ''' Returns or sets the System Email Key.
        ''' </summary>
        <DataMember> Public Property Key As String

        ''' <summary>
        ''' Returns or sets the Subject.
        ''' </summary>
        <DataMember> Public Property Subject As String

        ''' <summary>
        ''' Returns or sets the AttachmentLists.
        ''' </summary>
        <DataMember> Public Property AttachmentLists As InsCollection(Of AttachmentList) = New InsCollection(Of AttachmentList)

        ''' <summary>
        ''' Returns or sets the FileManagerFile.
        ''' </summary>
        <DataMember> Public Property FileManagerFile As FileManagerFile

    End Class
    ''' <summary>
    ''' Refers to an attachment by id and file name instead of carrying its bytes, so the content
    ''' has to be fetched by AttachmentId when needed.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AttachmentList
        Inherits InsObject

        ''' <summary>
        ''' Returns or sets the AttachmentId.
        ''' </summary>
        <DataMember> Public Property AttachmentId As Integer

        ''' <summary>
        ''' Returns or sets the Filename.
        ''' </summary>
        <DataMember> Public Property FileName As String

    End Class
    ''' <summary>
    ''' The declared constructor needs both a name and the data, so callers cannot create one with
    ''' New and no arguments. The byte array is stored by reference, so later changes to the
    ''' caller's array show through FileData.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class FileManagerFile
        Inherits InsObject
        Public Sub New(fileName As String, fileData As Byte())
            Me.FileName = fileName
            Me.FileData = fileData
        End Sub
        ''' <summary>
        ''' Returns or sets the FileName.
        ''' </summary>
        <DataMember> Public Property FileName As String

        ''' <summary>
        ''' Returns or sets the FileData.
        ''' </summary>
        <DataMember> Public Property FileData As Byte()

    End Class

    ''' <summary>
    ''' Represents data from the SystemEmailConfigurationAddressList table.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "SystemEmailConfigurationAddressList")>
    <DataTable("Connection_Company", "SystemEmailConfigurationAddressList", "", New String() {"systememailconfiguration_id", "systememailaddresstype_id", "systememailconfigurationaddresslist_num"})>
    <DataFieldMissing("added_date")>
    Public Class ConfigurationAddressListItem
        Inherits InsObject
        Implements IStatusCode

        ''' <summary>
        ''' Each DataField attribute ties a backing field to a table column. Each DataMember
        ''' attribute sets the wire name, which differs from the field name. With EmitDefaultValue
        ''' False, a zero integer or a Nothing string is left out of the serialized output.
        ''' </summary>
        <DataField("systememailtype_id")>
        <DataMember(Name:="SystemEmailTypeId", EmitDefaultValue:=False)> Protected m_SystemEmailTypeId As Integer

        <DataField("systememailaddresstype_id")>
        <DataMember(Name:="AddressTypeId", EmitDefaultValue:=False)> Protected m_AddressTypeId As Integer

        <DataField("systememailconfigurationaddresslist_num")>
        <DataMember(Name:="AddressListNumber", EmitDefaultValue:=False)> Protected m_AddressListNumber As Integer

        <DataField("address")>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> Protected m_Address As String = String.Empty

        ''' <summary>
        ''' StatusCode has a DataMember but no DataField. Unlike its neighbours, it is not tied to a
        ''' column by an attribute here.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Protected m_StatusCode As Integer

        <DataField("users_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)> Protected m_UserId As Integer


        ''' <summary>
        ''' Every setter in this class passes the backing field by reference to SetFieldValue,
        ''' together with the public property name, instead of assigning it directly. A new property
        ''' should follow the same pattern so its writes get the same base-class handling.
        ''' </summary>
        Public Property SystemEmailTypeId As Integer
            Get
                Return Me.m_SystemEmailTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_SystemEmailTypeId, value, "SystemEmailTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the AddressType.
        ''' </summary>
        Public Property AddressTypeId As Integer
            Get
                Return Me.m_AddressTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_AddressTypeId, value, "AddressTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the AddressListNumber.
        ''' </summary>
        Public Property AddressListNumber As Integer
            Get
                Return Me.m_AddressListNumber
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_AddressListNumber, value, "AddressListNumber")
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Address.
        ''' </summary>
        Public Property Address As String
            Get
                Return Me.m_Address
            End Get
            Set(value As String)
                SetFieldValue(Of String)(Me.m_Address, value, "Address")
            End Set
        End Property

        ''' <summary>
        ''' A row counts as active only for the Normal, DeferredAdd and DeferredChange status codes.
        ''' Every other code, including any not listed in RowStatusCodes, reads as inactive.
        ''' </summary>
        Public ReadOnly Property IsActive As Boolean
            Get
                Select Case StatusCode
                    Case RowStatusCodes.Normal, RowStatusCodes.DeferredAdd, RowStatusCodes.DeferredChange
                        Return True
                    Case Else : Return False
                End Select
            End Get
        End Property

        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_StatusCode, value, "StatusCode")
            End Set
        End Property

        Public Property UserId As Integer
            Get
                Return Me.m_UserId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_UserId, value, "UserId")
            End Set
        End Property

        ''' <summary>
        ''' The AddressTypeId is cast to the AddressType enum so that its description is shown
        ''' instead of the number. Example: address "a@b" and user 5 give "Address Type:
        ''' [&lt;description&gt;]; Address: [a@b]; UserId: 5".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("Address Type: [{0}]; Address: [{1}]; UserId: {2}", CType(AddressTypeId, Diamond.Common.Enums.SystemEmail.AddressType).GetDescription(), Address, UserId.ToString())
        End Function

#Region "Serialization (placeholder for UDT null strings)"
        ''' <summary>
        ''' Just before serialization, an empty or whitespace-only address becomes Nothing, so
        ''' EmitDefaultValue False leaves it out of the output. OnSerialized then puts back
        ''' String.Empty rather than the original text, so an address of "  " is left as "" after
        ''' being serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Address) Then Me.m_Address = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_Address Is Nothing Then Me.m_Address = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An address that was absent or null in the incoming data becomes String.Empty. The
            ' Address property therefore never returns Nothing after deserialization.
            If Me.m_Address Is Nothing Then Me.m_Address = String.Empty
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Represents data stored in the SystemEmailConfigurationOptionTypeList table.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "SystemEmailConfigurationOptionTypeList")>
    <DataTable("Connection_Company", "SystemEmailConfigurationOptionTypeList", "systememailtype_id", New String() {"systememailoptiontype_id"})>
    <DataFieldMissing("added_date")>
    Public Class ConfigurationOptionType
        Inherits InsTableObject

        ' The type of email
        <DataField("systememailtype_id", True)>
        <DataMember(Name:="SystemEmailTypeId", EmitDefaultValue:=False)> Protected m_SystemEmailTypeId As Integer

        <DataField("systememailoptiontype_id", True)>
        <DataMember(Name:="SystemEmailOptionTypeId", EmitDefaultValue:=False)> Protected m_SystemEmailOptionTypeId As Integer

        ''' <summary>
        ''' Returns or sets the value.
        ''' </summary>
        <DataField("value")>
        <DataMember(Name:="Value", EmitDefaultValue:=False)> Protected m_Value As String

        ''' <summary>
        ''' Returns the data type.
        ''' </summary>
        <DataField("datatype_id", True)>
        <DataMember(Name:="DataTypeId", EmitDefaultValue:=False)> Protected m_DataTypeId As Integer


        ''' <summary>
        ''' Gets the SystemEmailTypeId.
        ''' </summary>
        Public ReadOnly Property SystemEmailTypeId As Integer
            Get
                Return m_SystemEmailTypeId
            End Get
        End Property

        ''' <summary>
        ''' Gets the SystemEmailOptionTypeId.
        ''' </summary>
        Public ReadOnly Property SystemEmailOptionTypeId As Integer
            Get
                Return m_SystemEmailOptionTypeId
            End Get
        End Property

        ''' <summary>
        ''' Gets or sets the value.
        ''' </summary>
        Public Property Value As String
            Get
                Return m_Value
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Value, value, "Value")
            End Set
        End Property

        ''' <summary>
        ''' Gets the DataTypeId.
        ''' </summary>
        Public ReadOnly Property DataTypeId As Integer
            Get
                Return m_DataTypeId
            End Get
        End Property

        ''' <summary>
        ''' Returns True only when Value is exactly "1". Lower-casing changes nothing for "1", so
        ''' values such as "true", " 1" or "01" all read as disabled. An empty Value returns False
        ''' before the Select is reached.
        ''' </summary>
        Public ReadOnly Property IsEnabled As Boolean
            Get
                If Value.SafeLength() > 0 Then
                    Select Case Value.ToLowerInvariant()
                        Case "1"
                            Return True
                        Case Else
                            Return False
                    End Select
                End If

                Return False
            End Get
        End Property
        ''' <summary>
        ''' Copies only the three ids from optionType. Value is not copied and stays Nothing, since
        ''' m_Value has no initializer. A Nothing optionType still returns a new object, with zero
        ''' ids.
        ''' </summary>
        Public Shared Function Create(optionType As Objects.SystemEmail.OptionType) As ConfigurationOptionType
            Dim returnOptionType As New ConfigurationOptionType
            If optionType IsNot Nothing Then
                returnOptionType.m_SystemEmailOptionTypeId = optionType.SystemEmailOptionTypeId
                returnOptionType.m_SystemEmailTypeId = optionType.SystemEmailTypeId
                returnOptionType.m_DataTypeId = optionType.DataTypeId
            End If
            Return returnOptionType
        End Function
#Region "Serialization (placeholder for UDT null strings)"
        ''' <summary>
        ''' These hooks mirror the address hooks above. A blank Value is left out when serialized
        ''' and becomes String.Empty afterwards. A Value missing from incoming data becomes
        ''' String.Empty, which IsEnabled then reads as False.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Value) Then Me.m_Value = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_Value Is Nothing Then Me.m_Value = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_Value Is Nothing Then Me.m_Value = String.Empty
        End Sub
#End Region
    End Class

End Namespace
