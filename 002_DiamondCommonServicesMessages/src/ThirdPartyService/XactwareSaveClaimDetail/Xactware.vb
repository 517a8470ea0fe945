' Declares the WCF message shapes for three third-party calls. XactwareSaveClaimDetail returns a
' claim detail in its ResponseData. XactwareScreenDataLoad sends claim, estimate and policy ids,
' and gets back desk adjusters, coverage amounts and yes/no flags. TigerRiskCatQuote sends a
' policy image and gets back a response with no members of its own. Each Request and Response
' wraps its payload through RequestBase(Of T) or ResponseBase(Of T) under a named message wrapper.
' Unlike the appraisal messages, these setters assign fields directly.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region


Namespace ThirdPartyService.XactwareSaveClaimDetail

  ''' <summary>
  ''' KnownType registers XactwareClaimDetail so the serializer can handle the object this response
  ''' carries.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(Diamond.Common.Objects.ThirdParty.XactwareClaimDetail))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data "

    ''' <summary>
    ''' The detail is omitted from the message while it is Nothing, and it reads back as Nothing in
    ''' that case.
    ''' </summary>
    <DataMember(Name:="XactwareClaimDetail", EmitDefaultValue:=False)> Private m_XactwareClaimDetail As Diamond.Common.Objects.ThirdParty.XactwareClaimDetail

#End Region

#Region " Properties "

    Public Property XactwareClaimDetail() As Diamond.Common.Objects.ThirdParty.XactwareClaimDetail
      Get
        Return Me.m_XactwareClaimDetail
      End Get
      Set(ByVal value As Diamond.Common.Objects.ThirdParty.XactwareClaimDetail)
        ' This is a plain assignment with no SetFieldValue call and no check for Nothing.
        Me.m_XactwareClaimDetail = value
      End Set
    End Property

#End Region

    ''' <summary>
    ''' These callbacks are empty. No member here needs normalizing before or after serialization.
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
  '''   Sends the XactwareClaimDetail to be saved.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="XactwareSaveClaimDetail.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  '''   Response for XactwareSaveClaimDetail.Request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="XactwareSaveClaimDetail.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace

Namespace ThirdPartyService.XactwareScreenDataLoad
  ''' <summary>
  ''' Request for screen data. It identifies the claim, the appraisal estimate and the policy image
  ''' by four integer ids.
  ''' </summary>
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Data "
    ''' <summary>
    ''' Because EmitDefaultValue is False, any id of 0 is not sent, and the receiver reads the
    ''' missing member as 0 again. A 0 therefore round-trips unchanged.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
    <DataMember(Name:="XactwareAppraisalEstimateId", EmitDefaultValue:=False)> Private m_XactwareAppraisalEstimateId As Integer
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
#End Region

#Region " Properties "

    Public Property ClaimControlId() As Integer
      Get
        Return Me.m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        Me.m_ClaimControlId = value
      End Set
    End Property

    Public Property XactwareAppraisalEstimateId() As Integer
      Get
        Return Me.m_XactwareAppraisalEstimateId
      End Get
      Set(ByVal value As Integer)
        Me.m_XactwareAppraisalEstimateId = value
      End Set
    End Property

    Public Property PolicyId() As Integer
      Get
        Return Me.m_PolicyId
      End Get
      Set(ByVal value As Integer)
        Me.m_PolicyId = value
      End Set
    End Property

    Public Property PolicyImageNum() As Integer
      Get
        Return Me.m_PolicyImageNum
      End Get
      Set(ByVal value As Integer)
        Me.m_PolicyImageNum = value
      End Set
    End Property

#End Region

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
  ''' Response for screen data. The KnownType entries cover the adjuster item type and the YesNo
  ''' enum used by two of its fields.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(Diamond.Common.Objects.ThirdParty.XactwareDeskAdjusterScreenDataItem))>
  <KnownType(GetType(Diamond.Common.Enums.YesNo))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data "

    ''' <summary>
    ''' While it is Nothing, the adjuster collection is omitted and reads back as Nothing. The
    ''' getter hides this by creating an empty collection.
    ''' </summary>
    <DataMember(Name:="DeskAdjusters", EmitDefaultValue:=False)> Private m_DeskAdjusters As Objects.InsCollection(Of Objects.ThirdParty.XactwareDeskAdjusterScreenDataItem)
    ''' <summary>
    ''' Decimal amounts of 0 are not written. A missing amount reads back as 0.
    ''' </summary>
    <DataMember(Name:="CoverageALimitAmount", EmitDefaultValue:=False)> Private m_CoverageALimitAmount As Decimal
    <DataMember(Name:="CoverageADeductibleAmount", EmitDefaultValue:=False)> Private m_CoverageADeductibleAmount As Decimal
    <DataMember(Name:="CoverageBDeductibleAmount", EmitDefaultValue:=False)> Private m_CoverageBDeductibleAmount As Decimal
    ''' <summary>
    ''' The YesNo fields are omitted when they hold the enum's zero value, and they read back as
    ''' that same value.
    ''' </summary>
    <DataMember(Name:="SingleFamilyYesNo", EmitDefaultValue:=False)> Private m_SingleFamilyYesNo As Diamond.Common.Enums.YesNo
    <DataMember(Name:="PrincipalResidenceYesNo", EmitDefaultValue:=False)> Private m_PrincipalResidenceYesNo As Diamond.Common.Enums.YesNo

#End Region

#Region " Properties "

    Public Property DeskAdjusters() As Objects.InsCollection(Of Objects.ThirdParty.XactwareDeskAdjusterScreenDataItem)
      Get
        ' The getter creates an empty collection on first read, so callers can add items or loop
        ' over it without checking for Nothing.
        If Me.m_DeskAdjusters Is Nothing Then Me.m_DeskAdjusters = New Objects.InsCollection(Of Objects.ThirdParty.XactwareDeskAdjusterScreenDataItem)
        Return Me.m_DeskAdjusters
      End Get
      Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.XactwareDeskAdjusterScreenDataItem))
        Me.m_DeskAdjusters = value
      End Set
    End Property

    Public Property CoverageALimitAmount() As Decimal
      Get
        Return Me.m_CoverageALimitAmount
      End Get
      Set(ByVal value As Decimal)
        Me.m_CoverageALimitAmount = value
      End Set
    End Property

    Public Property CoverageADeductibleAmount() As Decimal
      Get
        Return Me.m_CoverageADeductibleAmount
      End Get
      Set(ByVal value As Decimal)
        Me.m_CoverageADeductibleAmount = value
      End Set
    End Property

    Public Property CoverageBDeductibleAmount() As Decimal
      Get
        Return Me.m_CoverageBDeductibleAmount
      End Get
      Set(ByVal value As Decimal)
        Me.m_CoverageBDeductibleAmount = value
      End Set
    End Property
    Public Property SingleFamilyYesNo() As Diamond.Common.Enums.YesNo
      Get
        Return Me.m_SingleFamilyYesNo
      End Get
      Set(ByVal value As Diamond.Common.Enums.YesNo)
        Me.m_SingleFamilyYesNo = value
      End Set
    End Property

    Public Property PrincipalResidenceYesNo() As Diamond.Common.Enums.YesNo
      Get
        Return Me.m_PrincipalResidenceYesNo
      End Get
      Set(ByVal value As Diamond.Common.Enums.YesNo)
        Me.m_PrincipalResidenceYesNo = value
      End Set
    End Property

#End Region

    ''' <summary>
    ''' These serialization callbacks do nothing.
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
  '''   Gets the Xactware Desk Adjusters
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="XactwareScreenDataLoad.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  '''   Response for XactwareScreenDataLoad.Request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="XactwareScreenDataLoad.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace

Namespace ThirdPartyService.TigerRiskCatQuote
  ''' <summary>
  ''' Quote request. Its only payload is a policy Image, registered as a known type.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Data "
    ''' <summary>
    ''' The image is omitted when it is Nothing. The setter stores whatever reference it is given.
    ''' </summary>
    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Diamond.Common.Objects.Policy.Image
#End Region

#Region " Properties "

    Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
      Get
        Return Me.m_PolicyImage
      End Get
      Set(ByVal value As Diamond.Common.Objects.Policy.Image)
        Me.m_PolicyImage = value
      End Set
    End Property

#End Region

  End Class

  ''' <summary>
  ''' Quote response. It declares no data members, so anything it carries comes from
  ''' ResponseDataBase.
  ''' </summary>
  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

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
  ''' Request for TigerRiskCatQuote
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="TigerRiskCatQuote.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' Response for TigerRiskCatQuote.Request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="TigerRiskCatQuote.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
