Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.PolicyForms

Namespace ClaimsService.LoadClaimForms

#Region " Request Data "
   ''' <summary>
   ''' Locates forms for a policy image and a claim, down to claimant, feature and transaction. All
   ''' six ids are omitted when 0 and a missing id reads as 0, so a field never set and one set to 0
   ''' look the same.
   ''' </summary>
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Member Definitions"
      <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
      Private m_PolicyId As Integer

      <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
     Private m_PolicyImageNum As Integer

      <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
     Private m_ClaimControlId As Integer

      ''' <summary>
      ''' In DeleteClaimForm the matching numbers default to -1 and are always sent. Here they
      ''' default to 0 and are dropped when 0. The wire names also differ: ClaimFeatureNum and
      ''' ClaimTransactionNum here, FeatureNum and TransactionNum there.
      ''' </summary>
      <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
     Private m_ClaimantNum As Integer

      <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
     Private m_ClaimFeatureNum As Integer

      <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
     Private m_ClaimTransactionNum As Integer
#End Region

#Region "Properties"

      Public Property PolicyId() As Integer
         Get
            Return m_PolicyId
         End Get
         Set(ByVal Value As Integer)
            m_PolicyId = Value
         End Set
      End Property

      Public Property PolicyImageNum() As Integer
         Get
            Return m_PolicyImageNum
         End Get
         Set(ByVal Value As Integer)
            m_PolicyImageNum = Value
         End Set
      End Property
      Public Property ClaimControlId() As Integer
         Get
            Return m_ClaimControlId
         End Get
         Set(ByVal Value As Integer)
            m_ClaimControlId = Value
         End Set
      End Property
      Public Property ClaimantNum() As Integer
         Get
            Return m_ClaimantNum
         End Get
         Set(ByVal Value As Integer)
            m_ClaimantNum = Value
         End Set
      End Property
      Public Property ClaimFeatureNum() As Integer
         Get
            Return m_ClaimFeatureNum
         End Get
         Set(ByVal Value As Integer)
            m_ClaimFeatureNum = Value
         End Set
      End Property
      Public Property ClaimTransactionNum() As Integer
         Get
            Return m_ClaimTransactionNum
         End Get
         Set(ByVal Value As Integer)
            m_ClaimTransactionNum = Value
         End Set
      End Property
#End Region
   End Class
#End Region

#Region " Response Data "
   <DataContract()> _
   <KnownType(GetType(PolicyFormView))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Member Definitions"
      ''' <summary>
      ''' Not created on read. ClaimForms is Nothing when none was set or the element was absent, so
      ''' callers check for Nothing before iterating. An empty collection is still sent as an empty
      ''' element.
      ''' </summary>
      <DataMember(Name:="ClaimForms", EmitDefaultValue:=False)> _
      Private m_ClaimForms As InsCollection(Of PolicyFormView)
      ''' <summary>
      ''' The wire name "Successful" matches the property. False is omitted and reads as False when
      ''' absent.
      ''' </summary>
      <DataMember(Name:="Successful", EmitDefaultValue:=False)> _
   Private m_Successful As Boolean

#End Region

#Region "Properties"
      Public Property ClaimForms() As InsCollection(Of PolicyFormView)
         Get
            Return m_ClaimForms
         End Get
         Set(ByVal Value As InsCollection(Of PolicyFormView))
            m_ClaimForms = Value
         End Set
      End Property

      Public Property Successful() As Boolean
         Get
            Return m_Successful
         End Get
         Set(ByVal Value As Boolean)
            m_Successful = Value
         End Set
      End Property
#End Region

#Region "Serialization Methods"

      ' Because the following methods are private, they will not resolve to external references and thus cannot be used by this class.
      ' The are used externally by the framework and are required to avoid "An error occurred in XML document" exception when deserializing collections with inner elements.

      <OnSerializing()> _
      Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
         ' This method is called during the serialization process before the object is serialized. Your code can be inserted here.
      End Sub 'OnSerializing
      <OnSerialized()> _
      Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
         ' This method is called during after the object is serialized. Your code can be inserted here
      End Sub 'OnSerialized
      ''' <summary>
      ''' Runs after all members are set. It leaves ClaimForms as received, so Nothing stays
      ''' Nothing.
      ''' </summary>
      <OnDeserialized()> _
      Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
         ' This method is called during the after the object is deserialized. Your code can be inserted here
      End Sub 'OnDeserialized


#End Region

   End Class
#End Region

#Region " Request Message "
   <ServiceModel.MessageContract(WrapperName:="LoadClaimForms.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)
   End Class
#End Region

#Region " Response Message "
   <ServiceModel.MessageContract(WrapperName:="LoadClaimForms.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)
   End Class
#End Region

End Namespace
