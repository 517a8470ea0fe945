' Declares the WCF message shapes for an appraisal assignment call. A Request wraps RequestData,
' whose Claim holds a ClaimInformation, and that in turn holds OwnerInformation and
' VehicleInformation. A Response wraps ResponseData, which holds an identifier, a success flag and
' a transmission object. Every member is marked EmitDefaultValue:=False, so the serializer leaves
' out members whose value is 0, False or Nothing. For that reason, ClaimInformation and
' OwnerInformation use serialization callbacks: they blank their whitespace strings to Nothing
' before writing, then turn them back into String.Empty after writing and after reading. Options
' are set to Explicit and Strict, so implicit narrowing conversions and late binding fail at
' compile time.
Option Explicit On
Option Strict On
#Region " Imports "
Imports System.Xml.Serialization

Imports Diamond.Common.Objects.Claims.Helpers
Imports System.Runtime.Serialization
Imports System.ServiceModel
#End Region

Namespace ThirdPartyService.ACD.AutoLink.AppraisalAssignment
  ''' <summary>
  ''' Request payload. The KnownType list lets the DataContractSerializer resolve the nested claim,
  ''' owner, vehicle and address types when it meets them in the object graph.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(ClaimInformation))> _
  <KnownType(GetType(OwnerInformation))> _
  <KnownType(GetType(VehicleInformation))> _
  <KnownType(GetType(AddressInformation))> _
  Public Class RequestData
    Inherits RequestDataBase

#Region " Members "
    ''' <summary>
    ''' Holds the claim sent under the contract name "ClaimInformation". While it is Nothing, the
    ''' element is omitted from the message.
    ''' </summary>
    <DataMember(Name:="ClaimInformation", EmitDefaultValue:=False)>
    Private m_Claim As ClaimInformation
#End Region

#Region " Properties "

    Public Property Claim() As ClaimInformation
      Get
        ' The getter creates the claim on first read, so callers can chain calls such as
        ' Claim.Owner.FirstName without a null check. Any read therefore leaves a claim in place
        ' that will be serialized. If Nothing is set and the property is read again, a new empty
        ' claim is created.
        If (m_Claim Is Nothing) Then
          m_Claim = New ClaimInformation()
        End If

        Return Me.m_Claim
      End Get
      Set(value As ClaimInformation)
        ' Unlike the setters in the other classes here, this one assigns the field directly and
        ' does not go through SetFieldValue.
        Me.m_Claim = value
      End Set
    End Property


#End Region

  End Class

  ''' <summary>
  ''' Response payload. KnownType registers ACDTransmission so the serializer can read and write the
  ''' object held by m_ACDTransmission.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(Diamond.Common.Objects.ThirdParty.ACDTransmission))>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region " Members "
    ''' <summary>
    ''' With EmitDefaultValue:=False, an identifier of 0 is not written. A missing element also
    ''' reads back as 0, so the two cases look the same to the receiver.
    ''' </summary>
    <DataMember(Name:="ACDClaimIdentifier", EmitDefaultValue:=False)> _
    Private m_ACDClaimIdentifier As Integer
    ''' <summary>
    ''' A Success of False is omitted, so a receiver sees an absent element and reads the default
    ''' False. Only True appears in the message.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    <DataMember(Name:="ACDTransmission", EmitDefaultValue:=False)> Private m_ACDTransmission As Diamond.Common.Objects.ThirdParty.ACDTransmission
#End Region

#Region " Properties "
    Public Property ACDClaimIdentifier() As Integer
      Get
        Return Me.m_ACDClaimIdentifier
      End Get
      Set(value As Integer)

        ' Writes through the inherited SetFieldValue, passing the contract name and True, instead
        ' of assigning the field directly. The other setters in ResponseData, ClaimInformation and
        ' OwnerInformation follow the same pattern.
        Me.SetFieldValue(Of Integer)(Me.m_ACDClaimIdentifier, value, "ACDClaimIdentifier", True)
      End Set
    End Property

    Public Property Success As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        Me.SetFieldValue(Of Boolean)(Me.m_Success, value, "Success", True)
      End Set
    End Property

    Public Property ACDTransmission As Diamond.Common.Objects.ThirdParty.ACDTransmission
      Get
        Return m_ACDTransmission
      End Get
      Set(value As Diamond.Common.Objects.ThirdParty.ACDTransmission)
        Me.SetFieldValue(Of Diamond.Common.Objects.ThirdParty.ACDTransmission)(Me.m_ACDTransmission, value, "ACDTransmission", True)

      End Set
    End Property
#End Region

    ''' <summary>
    ''' These serialization callbacks are present but empty, so ResponseData applies no string
    ''' normalization of its own.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

  End Class

  ''' <summary>
  '''   Request for AppraisalAssignment.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="AppraisalAssignment.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class


  ''' <summary>
  '''   Response for AppraisalAssignment.Request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="AppraisalAssignment.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

  ''' <summary>
  ''' Carries the claim details for the assignment. It is marked both Serializable and DataContract,
  ''' and it registers the owner and vehicle types it nests.
  ''' </summary>
  <KnownType(GetType(OwnerInformation))> _
  <KnownType(GetType(VehicleInformation))> _
  <Serializable()>
  <DataContract()>
  Public Class ClaimInformation
    Inherits Diamond.Common.Objects.InsObject

#Region " Members "
    ''' <summary>
    ''' These two integers are omitted whenever they are 0.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> Private m_ClaimControlVehicleNum As Integer
    ''' <summary>
    ''' PolicyId and PolicyImageNum carry a DataField attribute in addition to their contract names.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("policy_id", True)> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer
    <Diamond.Common.Attributes.DataField("policyimage_num", True)> <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Protected m_PolicyImageNum As Integer
    ''' <summary>
    ''' The string members start as String.Empty. Empty is not the default (Nothing), so without the
    ''' callbacks below every unset string would still be written as an empty element.
    ''' </summary>
    <DataMember(Name:="AdjusterCode", EmitDefaultValue:=False)> Private m_AdjusterCode As String = String.Empty
    <DataMember(Name:="ACDClaimTypeCode", EmitDefaultValue:=False)> Private m_ACDClaimTypeCode As String = String.Empty
    <DataMember(Name:="AppraisalTypeCode", EmitDefaultValue:=False)> Protected m_AppraisalTypeCode As String = String.Empty
    <DataMember(Name:="Comment", EmitDefaultValue:=False)> Protected m_Comment As String = String.Empty
    ''' <summary>
    ''' An enum field left at its zero value is treated as the default and omitted.
    ''' </summary>
    <DataMember(Name:="CoverageType", EmitDefaultValue:=False)> Protected m_CoverageType As Diamond.Common.Enums.Claims.ACDCoverageType
    ''' <summary>
    ''' Starts at 1 January 1800 rather than Date's default, so a DateOfLoss built by the
    ''' constructor is always written. The DataContractSerializer does not run field initializers
    ''' when it creates an object, so a message that lacks DateOfLoss reads back as the default
    ''' Date, not 1800.
    ''' </summary>
    <DataMember(Name:="DateOfLoss", EmitDefaultValue:=False)> Protected m_DateOfLoss As Date = New Date(1800, 1, 1)
    ''' <summary>
    ''' A Deductible of 0.0 and a SelfieEnabled of False are not sent.
    ''' </summary>
    <DataMember(Name:="Deductible", EmitDefaultValue:=False)> Protected m_Deductible As Double
    <DataMember(Name:="InsuredCompanyName", EmitDefaultValue:=False)> Protected m_InsuredCompanyName As String = String.Empty
    <DataMember(Name:="InsuredFirstName", EmitDefaultValue:=False)> Protected m_InsuredFirstName As String = String.Empty
    <DataMember(Name:="InsuredLastName", EmitDefaultValue:=False)> Protected m_InsuredLastName As String = String.Empty
    <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Protected m_ClaimNumber As String = String.Empty
    <DataMember(Name:="SelfieEnabled", EmitDefaultValue:=False)> Protected m_SelfieEnabled As Boolean
    ''' <summary>
    ''' Owner and Vehicle are omitted only while they are Nothing. Their getters create them on
    ''' first read, so any read causes them to be sent.
    ''' </summary>
    <DataMember(Name:="Owner", EmitDefaultValue:=False)> Protected m_Owner As OwnerInformation
    <DataMember(Name:="Vehicle", EmitDefaultValue:=False)> Protected m_Vehicle As VehicleInformation
    ''' <summary>
    ''' PDLimit has no initializer and is not handled in the callbacks, so it can be Nothing after
    ''' construction or after reading, unlike the other strings.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("pd_limit", True)> <DataMember(Name:="PDLimit", EmitDefaultValue:=False)> _
    Protected m_PDLimit As String
#End Region

    Public Property ClaimControlId() As Integer
      Get
        Return Me.m_ClaimControlId
      End Get
      Set(value As Integer)
        Me.SetFieldValue(Of Integer)(Me.m_ClaimControlId, value, "ClaimControlId", True)
      End Set
    End Property

    Public Property ClaimControlVehicleNum() As Integer
      Get
        Return Me.m_ClaimControlVehicleNum
      End Get
      Set(value As Integer)
        Me.SetFieldValue(Of Integer)(Me.m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
      End Set
    End Property

    Public Property PolicyId() As Integer
      Get
        Return Me.m_PolicyId
      End Get
      Set(ByVal value As Integer)
        Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)

      End Set

    End Property

    Public Property PolicyImageNum() As Integer
      Get
        Return Me.m_PolicyImageNum
      End Get
      Set(ByVal value As Integer)
        Me.SetFieldValue(Of Integer)(Me.m_PolicyImageNum, value, "PolicyImageNum", True)
      End Set
    End Property

    Public Property AdjusterCode() As String
      Get
        Return Me.m_AdjusterCode
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_AdjusterCode, value, "AdjusterCode", True)
      End Set
    End Property

    Public Property ACDClaimTypeCode() As String
      Get
        Return Me.m_ACDClaimTypeCode
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_ACDClaimTypeCode, value, "ACDClaimTypeCode", True)
      End Set
    End Property

    Public Property AppraisalTypeCode() As String
      Get
        Return m_AppraisalTypeCode
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_AppraisalTypeCode, value, "AppraisalTypeCode", True)
      End Set
    End Property

    Public Property Comment() As String
      Get
        Return Me.m_Comment
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_Comment, value, "Comment", True)
      End Set
    End Property

    Public Property CoverageType() As Diamond.Common.Enums.Claims.ACDCoverageType
      Get
        Return Me.m_CoverageType
      End Get
      Set(value As Diamond.Common.Enums.Claims.ACDCoverageType)
        Me.SetFieldValue(Of Diamond.Common.Enums.Claims.ACDCoverageType)(Me.m_CoverageType, value, "CoverageType", True)
      End Set
    End Property

    Public Property DateOfLoss() As Date
      Get
        Return Me.m_DateOfLoss
      End Get
      Set(value As Date)
        Me.SetFieldValue(Of Date)(Me.m_DateOfLoss, value, "DateOfLoss", True)
      End Set
    End Property

    Public Property Deductible() As Double
      Get
        Return Me.m_Deductible
      End Get
      Set(value As Double)
        Me.SetFieldValue(Of Double)(Me.m_Deductible, value, "Deductible", True)
      End Set
    End Property

    Public Property InsuredCompanyName() As String
      Get
        Return Me.m_InsuredCompanyName
      End Get
      Set(value As String)
        Me.SetFieldValue(Of String)(Me.m_InsuredCompanyName, value, "InsuredCompanyName", True)
      End Set
    End Property

    Public Property InsuredFirstName() As String
      Get
        Return Me.m_InsuredFirstName
      End Get
      Set(value As String)
        Me.SetFieldValue(Of String)(Me.m_InsuredFirstName, value, "InsuredFirstName", True)
      End Set
    End Property

    Public Property InsuredLastName() As String
      Get
        Return Me.m_InsuredLastName
      End Get
      Set(value As String)
        Me.SetFieldValue(Of String)(Me.m_InsuredLastName, value, "InsuredLastName", True)
      End Set
    End Property

    Public Property ClaimNumber() As String
      Get
        Return Me.m_ClaimNumber
      End Get
      Set(value As String)
        Me.SetFieldValue(Of String)(Me.m_ClaimNumber, value, "ClaimNumber", True)
      End Set
    End Property

    Public Property SelfieEnabled() As Boolean
      Get
        Return Me.m_SelfieEnabled
      End Get
      Set(value As Boolean)
        Me.SetFieldValue(Of Boolean)(Me.m_SelfieEnabled, value, "SelfieEnabled", True)
      End Set
    End Property

    Public Property Owner() As OwnerInformation
      Get
        ' Lazy creation assigns the field directly, without going through SetFieldValue. The
        ' setter below does go through it.
        If (m_Owner Is Nothing) Then
          m_Owner = New OwnerInformation()
        End If
        Return m_Owner
      End Get
      Set(value As OwnerInformation)
        Me.SetFieldValue(Of OwnerInformation)(Me.m_Owner, value, "Owner", True)
      End Set
    End Property

    Public Property Vehicle() As VehicleInformation
      Get
        If (m_Vehicle Is Nothing) Then
          m_Vehicle = New VehicleInformation()
        End If
        Return Me.m_Vehicle
      End Get
      Set(value As VehicleInformation)
        Me.SetFieldValue(Of VehicleInformation)(Me.m_Vehicle, value, "Vehicle", True)
      End Set
    End Property

    Public Property PDLimit() As String
      Get
        Return Me.m_PDLimit
      End Get
      Set(value As String)
        Me.SetFieldValue(Of String)(Me.m_PDLimit, value, "PDLimit", True)
      End Set
    End Property

    ''' <summary>
    ''' Runs just before the object is written. Each listed string that is Nothing, empty or
    ''' whitespace is set to Nothing, so EmitDefaultValue:=False drops it from the message.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Example: an AdjusterCode of "  " becomes Nothing and is omitted. After writing,
      ' OnSerializedMethod sets it to String.Empty, so the original whitespace is not restored.
      If String.IsNullOrWhiteSpace(Me.m_AdjusterCode) Then
        Me.m_AdjusterCode = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_ACDClaimTypeCode) Then
        Me.m_ACDClaimTypeCode = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_AppraisalTypeCode) Then
        Me.m_AppraisalTypeCode = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_Comment) Then
        Me.m_Comment = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_InsuredCompanyName) Then
        Me.m_InsuredCompanyName = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_InsuredFirstName) Then
        Me.m_InsuredFirstName = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_InsuredLastName) Then
        Me.m_InsuredLastName = Nothing
      End If

      If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then
        Me.m_ClaimNumber = Nothing
      End If

    End Sub
    ''' <summary>
    ''' Runs after writing and undoes the blanking above. It turns every listed Nothing back into
    ''' String.Empty, so code that keeps the object never sees a null string. It must cover the same
    ''' fields as OnSerializingMethod.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If (Me.m_AdjusterCode Is Nothing) Then
        Me.m_AdjusterCode = String.Empty
      End If
      If (Me.m_ACDClaimTypeCode Is Nothing) Then
        Me.m_ACDClaimTypeCode = String.Empty
      End If
      If (Me.m_AppraisalTypeCode Is Nothing) Then
        Me.m_AppraisalTypeCode = String.Empty
      End If
      If (Me.m_Comment Is Nothing) Then
        Me.m_Comment = String.Empty
      End If
      If (Me.m_InsuredCompanyName Is Nothing) Then
        Me.m_InsuredCompanyName = String.Empty
      End If
      If (Me.m_InsuredFirstName Is Nothing) Then
        Me.m_InsuredFirstName = String.Empty
      End If
      If (Me.m_InsuredLastName Is Nothing) Then
        Me.m_InsuredLastName = String.Empty
      End If

      If (Me.m_ClaimNumber Is Nothing) Then
        Me.m_ClaimNumber = String.Empty
      End If

    End Sub
    ''' <summary>
    ''' Runs after reading. Fields absent from the message arrive as Nothing because initializers
    ''' were not run, so this turns them into String.Empty and restores the same non-null rule as a
    ''' freshly built object.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If (Me.m_AdjusterCode Is Nothing) Then
        Me.m_AdjusterCode = String.Empty
      End If
      If (Me.m_ACDClaimTypeCode Is Nothing) Then
        Me.m_ACDClaimTypeCode = String.Empty
      End If
      If (Me.m_AppraisalTypeCode Is Nothing) Then
        Me.m_AppraisalTypeCode = String.Empty
      End If
      If (Me.m_Comment Is Nothing) Then
        Me.m_Comment = String.Empty
      End If
      If (Me.m_InsuredCompanyName Is Nothing) Then
        Me.m_InsuredCompanyName = String.Empty
      End If
      If (Me.m_InsuredFirstName Is Nothing) Then
        Me.m_InsuredFirstName = String.Empty
      End If
      If (Me.m_InsuredLastName Is Nothing) Then
        Me.m_InsuredLastName = String.Empty
      End If
      If (Me.m_ClaimNumber Is Nothing) Then
        Me.m_ClaimNumber = String.Empty
      End If

    End Sub

  End Class

  ''' <summary>
  ''' Carries the owner's name, type, rental flag, contact details and address, and registers
  ''' AddressInformation for the serializer.
  ''' </summary>
  <Serializable()>
  <DataContract()>
  <KnownType(GetType(AddressInformation))> _
  Public Class OwnerInformation
    Inherits Diamond.Common.Objects.InsObject
#Region " Members "

    <DataMember(Name:="FirstName", EmitDefaultValue:=False)> Private m_FirstName As String = String.Empty
    <DataMember(Name:="LastName", EmitDefaultValue:=False)> Private m_LastName As String = String.Empty
    ''' <summary>
    ''' The Type enum at its zero value and InRental at False are both omitted from the message.
    ''' </summary>
    <DataMember(Name:="Type", EmitDefaultValue:=False)> Private m_Type As Diamond.Common.Enums.Claims.ACDOwnerType
    <DataMember(Name:="InRental", EmitDefaultValue:=False)> Private m_InRental As Boolean
    <DataMember(Name:="HomePhone", EmitDefaultValue:=False)> Private m_HomePhone As String = String.Empty
    <DataMember(Name:="MobilePhone", EmitDefaultValue:=False)> Private m_MobilePhone As String = String.Empty
    <DataMember(Name:="WorkPhone", EmitDefaultValue:=False)> Private m_WorkPhone As String = String.Empty
    <DataMember(Name:="EmailAddress", EmitDefaultValue:=False)> Private m_EmailAddress As String = String.Empty
    <DataMember(Name:="CompanyName", EmitDefaultValue:=False)> Private m_CompanyName As String = String.Empty
    ''' <summary>
    ''' The address is omitted only while it is Nothing. The getter below creates it on first read.
    ''' </summary>
    <DataMember(Name:="Address", EmitDefaultValue:=False)> Private m_Address As AddressInformation

#End Region

    Public Property FirstName() As String
      Get
        Return Me.m_FirstName
      End Get
      Set(ByVal value As String)

        Me.SetFieldValue(Of String)(Me.m_FirstName, value, "FirstName", True)

      End Set
    End Property

    Public Property LastName() As String
      Get
        Return Me.m_LastName
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_LastName, value, "LastName", True)
      End Set
    End Property

    Public Property Type() As Diamond.Common.Enums.Claims.ACDOwnerType
      Get
        Return Me.m_Type
      End Get
      Set(ByVal value As Diamond.Common.Enums.Claims.ACDOwnerType)
        Me.SetFieldValue(Of Diamond.Common.Enums.Claims.ACDOwnerType)(Me.m_Type, value, "Type", True)
      End Set
    End Property

    Public Property InRental() As Boolean
      Get
        Return Me.m_InRental
      End Get
      Set(ByVal value As Boolean)
        Me.SetFieldValue(Of Boolean)(Me.m_InRental, value, "InRental", True)
      End Set
    End Property

    Public Property HomePhone() As String
      Get
        Return Me.m_HomePhone
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_HomePhone, value, "HomePhone", True)
      End Set
    End Property

    Public Property MobilePhone() As String
      Get
        Return Me.m_MobilePhone
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_MobilePhone, value, "MobilePhone", True)
      End Set
    End Property

    Public Property WorkPhone() As String
      Get
        Return Me.m_WorkPhone
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_WorkPhone, value, "WorkPhone", True)
      End Set
    End Property

    Public Property EmailAddress() As String
      Get
        Return Me.m_EmailAddress
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_EmailAddress, value, "EmailAddress", True)
      End Set
    End Property

    Public Property CompanyName() As String
      Get
        Return Me.m_CompanyName
      End Get
      Set(ByVal value As String)
        Me.SetFieldValue(Of String)(Me.m_CompanyName, value, "CompanyName", True)
      End Set
    End Property

    Public Property Address() As AddressInformation
      Get
        ' First read creates an empty address. From then on it is serialized even if no field was
        ' set.
        If (m_Address Is Nothing) Then
          m_Address = New AddressInformation()
        End If

        Return Me.m_Address
      End Get
      Set(value As AddressInformation)
        Me.SetFieldValue(Of AddressInformation)(Me.m_Address, value, "Address", True)
      End Set
    End Property
    ''' <summary>
    ''' Applies the same rule as ClaimInformation: each listed string that is whitespace, empty or
    ''' Nothing becomes Nothing, so it is left out of the message.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(Me.m_EmailAddress) Then
        Me.m_EmailAddress = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_FirstName) Then
        Me.m_FirstName = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_LastName) Then
        Me.m_LastName = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_HomePhone) Then
        Me.m_HomePhone = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_MobilePhone) Then
        Me.m_MobilePhone = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_WorkPhone) Then
        Me.m_WorkPhone = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_CompanyName) Then
        Me.m_CompanyName = Nothing
      End If
    End Sub
    ''' <summary>
    ''' After writing, puts String.Empty back in place of each Nothing left by OnSerializingMethod.
    ''' It keeps the same seven fields.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If (Me.m_EmailAddress Is Nothing) Then
        Me.m_EmailAddress = String.Empty
      End If
      If (Me.m_FirstName Is Nothing) Then
        Me.m_FirstName = String.Empty
      End If
      If (Me.m_LastName Is Nothing) Then
        Me.m_LastName = String.Empty
      End If
      If (Me.m_HomePhone Is Nothing) Then
        Me.m_HomePhone = String.Empty
      End If
      If (Me.m_MobilePhone Is Nothing) Then
        Me.m_MobilePhone = String.Empty
      End If
      If (Me.m_WorkPhone Is Nothing) Then
        Me.m_WorkPhone = String.Empty
      End If
      If (Me.m_CompanyName Is Nothing) Then
        Me.m_CompanyName = String.Empty
      End If
    End Sub
    ''' <summary>
    ''' After reading, replaces the missing strings, which arrive as Nothing, with String.Empty.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If (Me.m_EmailAddress Is Nothing) Then
        Me.m_EmailAddress = String.Empty
      End If
      If (Me.m_FirstName Is Nothing) Then
        Me.m_FirstName = String.Empty
      End If
      If (Me.m_LastName Is Nothing) Then
        Me.m_LastName = String.Empty
      End If
      If (Me.m_HomePhone Is Nothing) Then
        Me.m_HomePhone = String.Empty
      End If
      If (Me.m_MobilePhone Is Nothing) Then
        Me.m_MobilePhone = String.Empty
      End If
      If (Me.m_WorkPhone Is Nothing) Then
        Me.m_WorkPhone = String.Empty
      End If
      If (Me.m_CompanyName Is Nothing) Then
        Me.m_CompanyName = String.Empty
      End If
    End Sub

  End Class


End Namespace
