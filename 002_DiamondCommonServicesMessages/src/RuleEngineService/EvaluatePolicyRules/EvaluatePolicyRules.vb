' Defines the serializable request and response messages for evaluating rules against policy data.
' Criteria carries policy and claim numbers, and FromImage fills the policy part from a policy
' Image. A caller puts that Criteria into RequestData along with the objects to evaluate, rule
' ids, a version and a start date, then sends it wrapped in Request. The reply comes back as
' ResponseData inside Response. Every data member leaves out default values on the wire, so a
' receiver cannot tell 0, False or Nothing apart from a missing element.
Imports Diamond.Common.StaticDataManager.Objects

Namespace RuleEngineService.EvaluatePolicyRules

    ''' <summary>
    ''' DataContract with no explicit name, so the contract name comes from the class name Criteria.
    ''' Only members marked DataMember travel, and they are read and written through the private
    ''' fields, not through the properties.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class Criteria
        ''' <summary>
        ''' Each Name fixes the element name on the wire, so a field can be renamed safely but the
        ''' Name string cannot. EmitDefaultValue False means a value of 0 is left out, and the
        ''' receiver ends up with the same 0 it would get from a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Int32
        <System.Runtime.Serialization.DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Private m_AgencyProducerId As Int32
        ''' <summary>
        ''' A False flag is never written, so an explicit False and an unset flag look the same to
        ''' the receiver. This is a separate value from RequestData.IsPackagePolicy, and nothing in
        ''' the shown code keeps the two in step.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IsPackagePolicy", EmitDefaultValue:=False)>
        Private m_IsPackagePolicy As Boolean
        <System.Runtime.Serialization.DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
        Private m_PolicyStatusCodeId As Int32
        <System.Runtime.Serialization.DataMember(Name:="QuoteTypeId", EmitDefaultValue:=False)>
        Private m_QuoteTypeId As Int32
        <System.Runtime.Serialization.DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As Int32
        ''' <summary>
        ''' FromImage fills PolicyId and PolicyImageNum by reading the image as a
        ''' PremiumBearingObject, and it fills PreviousImageNum from the Image itself.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32
        <System.Runtime.Serialization.DataMember(Name:="PreviousImageNum", EmitDefaultValue:=False)>
        Private m_PreviousImageNum As Int32
        ''' <summary>
        ''' FromImage never sets these four claim fields, so a Criteria built from an image keeps
        ''' them at 0 and sends no claim elements. A caller describing a claim must assign them
        ''' directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Int32
        <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Int32
        <System.Runtime.Serialization.DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Int32
        <System.Runtime.Serialization.DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Private m_ClaimTransactionNum As Int32

        ''' <summary>
        ''' Every property here simply passes through to its field without validation, so any Int32
        ''' value, including a negative one, is stored and serialized exactly as given.
        ''' </summary>
        Public Property AgencyId() As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                m_AgencyId = value
            End Set
        End Property

        Public Property AgencyProducerId() As Int32
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal value As Int32)
                m_AgencyProducerId = value
            End Set
        End Property

        Public Property IsPackagePolicy() As Boolean
            Get
                Return m_IsPackagePolicy
            End Get
            Set(ByVal value As Boolean)
                m_IsPackagePolicy = value
            End Set
        End Property

        Public Property PolicyStatusCodeId() As Int32
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Int32)
                m_PolicyStatusCodeId = value
            End Set
        End Property

        Public Property QuoteTypeId() As Int32
            Get
                Return m_QuoteTypeId
            End Get
            Set(ByVal value As Int32)
                m_QuoteTypeId = value
            End Set
        End Property

        Public Property TransactionTypeId() As Int32
            Get
                Return m_TransactionTypeId
            End Get
            Set(ByVal value As Int32)
                m_TransactionTypeId = value
            End Set
        End Property

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Int32)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property PreviousImageNum() As Int32
            Get
                Return m_PreviousImageNum
            End Get
            Set(ByVal value As Int32)
                m_PreviousImageNum = value
            End Set
        End Property

        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Int32)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum() As Int32
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Int32)
                m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property ClaimTransactionNum() As Int32
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Int32)
                m_ClaimTransactionNum = value
            End Set
        End Property

        ''' <summary>
        ''' Constructs a new Criteria from the given image
        ''' </summary>
        Public Shared Function FromImage(ByVal instance As Common.Objects.Policy.Image) As Criteria
            ' Starting from Nothing means a Nothing image yields Nothing rather than an empty
            ' Criteria, so callers must check the result before using it.
            Dim result As Criteria = Nothing
            If Not instance Is Nothing Then
                ' A new Criteria has every field at 0 or False, and only the policy fields
                ' assigned below change from that.
                result = New Criteria()
                ' Example: for an image with AgencyId 12, AgencyProducerId 40 and IsPackage()
                ' returning True, the result has AgencyId 12, AgencyProducerId 40 and
                ' IsPackagePolicy True. ClaimControlId, ClaimantNum, ClaimFeatureNum and
                ' ClaimTransactionNum all stay 0.
                result.AgencyId = instance.AgencyId
                result.AgencyProducerId = instance.AgencyProducerId
                ' IsPackage is called once and its Boolean result is copied in, so later changes
                ' to the image do not alter this flag.
                result.IsPackagePolicy = instance.IsPackage()
                result.PolicyStatusCodeId = instance.PolicyStatusCodeId
                result.QuoteTypeId = instance.QuoteTypeId
                result.TransactionTypeId = instance.TransactionTypeId
                ' These two values are read through a DirectCast to PremiumBearingObject, so the
                ' members as declared on that type are used. If the runtime object is not a
                ' PremiumBearingObject, the cast throws InvalidCastException instead of returning
                ' Nothing.
                result.PolicyId = DirectCast(instance, Common.Objects.PremiumBearingObject).PolicyId
                result.PolicyImageNum = DirectCast(instance, Common.Objects.PremiumBearingObject).PolicyImageNum
                ' Read from the image directly rather than through the cast. A value of 0 here
                ' will be dropped from the serialized message.
                result.PreviousImageNum = instance.PreviousImageNum
            End If
            ' Every assignment happens inside the If, so the result is either a fully filled
            ' Criteria or Nothing.
            Return result
        End Function
    End Class

    ''' <summary>
    ''' The KnownType list tells the data contract serializer which concrete types may appear in the
    ''' Object-typed members PriorEvalObject, EvalObject, EvalObjects and ImageEvalObject. An object
    ''' of a type it does not know makes serialization fail, so a new evaluable type must be added
    ''' here, and also on ResponseData if it can come back in the reply.
    ''' </summary>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyLevel))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.LOB))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Driver))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Vehicle))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Applicant))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Location))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PriorCarrier))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.GaragedAddress))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.ResidenceInfo))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.AccidentViolation))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.InsAcreage))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInsured))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInterest))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.BarnBuilding))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Coverage))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.ThirdParty.CreditScore))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Exclusion))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.HomeBasedBusiness))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.HouseholdMember))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.InlandMarine))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.LossHistory))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Modifier))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Operator))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyLevel))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.RvWatercraft))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledItem))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.SectionCoverage))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyUnderwriting))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.UnderlyingPolicy))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Trailer))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverageAndCoverageCollection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverageCollectionAndCoverageCollection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Inspection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.LossHistoryDetail))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyHolder))>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The Criteria is sent whole, with its own zero fields left out. A Nothing Criteria, which
        ''' is what FromImage returns for a Nothing image, is simply absent from the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Criteria", EmitDefaultValue:=False)>
        Private m_Criteria As Criteria
        ''' <summary>
        ''' This flag is independent of Criteria.IsPackagePolicy. A caller that builds Criteria with
        ''' FromImage still has to set this one itself.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IsPackagePolicy", EmitDefaultValue:=False)>
        Private m_IsPackagePolicy As Boolean
        ''' <summary>
        ''' A Trigger of 0 is not written, so a 0 and an unset value arrive the same.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Trigger", EmitDefaultValue:=False)>
        Private m_Trigger As Int32
        ''' <summary>
        ''' PriorEvalObject, EvalObject and ImageEvalObject are typed Object. The serializer
        ''' therefore records each value's concrete type and resolves it against the KnownType list
        ''' on this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PriorEvalObject", EmitDefaultValue:=False)>
        Private m_PriorEvalObject As Object
        <System.Runtime.Serialization.DataMember(Name:="EvalObject", EmitDefaultValue:=False)>
        Private m_EvalObject As Object
        ''' <summary>
        ''' With no Name given, the element name is the property name itself, and this member is
        ''' serialized through the auto-property rather than a private field. Renaming the property
        ''' changes the contract, and every element must be a known type.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property EvalObjects As IEnumerable(Of Object)
        <System.Runtime.Serialization.DataMember(Name:="ImageEvalObject", EmitDefaultValue:=False)>
        Private m_ImageEvalObject As Object
        ''' <summary>
        ''' A Nothing list is left out, but an empty list is not the default value and is still sent
        ''' as an empty element, so the receiver can tell the two apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RuleIds", EmitDefaultValue:=False)>
        Private m_RuleIds As List(Of Int32)
        ''' <summary>
        ''' Like every other member, Version and PolicyStartDate are written only when they differ
        ''' from their type's default, so a receiver must read a missing element as that default.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Version", EmitDefaultValue:=False)>
        Private m_Version As SystemData.TransactionVersion
        <System.Runtime.Serialization.DataMember(Name:="PolicyStartDate", EmitDefaultValue:=False)>
        Private m_PolicyStartDate As Objects.InsDateTime

        ''' <summary>
        ''' These properties hand back and store references without copying, so a list or object
        ''' assigned here stays shared with the caller. Changing RuleIds after assignment changes
        ''' what gets serialized.
        ''' </summary>
        Public Property Criteria() As Criteria
            Get
                Return m_Criteria
            End Get
            Set(ByVal value As Criteria)
                m_Criteria = value
            End Set
        End Property

        Public Property IsPackagePolicy() As Boolean
            Get
                Return m_IsPackagePolicy
            End Get
            Set(ByVal value As Boolean)
                m_IsPackagePolicy = value
            End Set
        End Property

        Public Property Trigger As Int32
            Get
                Return m_Trigger
            End Get
            Set(ByVal value As Int32)
                m_Trigger = value
            End Set
        End Property

        Public Property PriorEvalObject() As Object
            Get
                Return m_PriorEvalObject
            End Get
            Set(ByVal value As Object)
                m_PriorEvalObject = value
            End Set
        End Property

        Public Property EvalObject() As Object
            Get
                Return m_EvalObject
            End Get
            Set(ByVal value As Object)
                m_EvalObject = value
            End Set
        End Property

        Public Property ImageEvalObject() As Object
            Get
                Return m_ImageEvalObject
            End Get
            Set(ByVal value As Object)
                m_ImageEvalObject = value
            End Set
        End Property

        Public Property RuleIds() As List(Of Int32)
            Get
                Return m_RuleIds
            End Get
            Set(ByVal value As List(Of Int32))
                m_RuleIds = value
            End Set
        End Property

        Public Property Version() As SystemData.TransactionVersion
            Get
                Return m_Version
            End Get
            Set(ByVal value As SystemData.TransactionVersion)
                m_Version = value
            End Set
        End Property


        Public Property PolicyStartDate As Objects.InsDateTime
            Get
                Return m_PolicyStartDate
            End Get
            Set(value As Objects.InsDateTime)
                m_PolicyStartDate = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Same KnownType list as RequestData. It is needed here because EvalObject on the response is
    ''' also typed Object and must resolve to one of these concrete types when the reply is read.
    ''' </summary>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyLevel))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.LOB))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Driver))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Vehicle))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Applicant))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Location))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PriorCarrier))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.GaragedAddress))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.ResidenceInfo))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.AccidentViolation))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.InsAcreage))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInsured))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInterest))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.BarnBuilding))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Coverage))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.ThirdParty.CreditScore))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Exclusion))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.HomeBasedBusiness))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.HouseholdMember))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.InlandMarine))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.LossHistory))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Modifier))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Operator))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PersonalInjuryProtection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyLevel))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.RvWatercraft))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledItem))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.SectionCoverage))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyUnderwriting))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.UnderlyingPolicy))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Trailer))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverageAndCoverageCollection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverageCollectionAndCoverageCollection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.Inspection))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.LossHistoryDetail))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Policy.PolicyHolder))>
    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is never written, so a reader sees False both for a reported failure and
        ''' for a reply that left the element out.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' Typed Object and resolved against the KnownType list above. A Nothing value is left out
        ''' of the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EvalObject", EmitDefaultValue:=False)>
        Private m_EvalObject As Object

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property EvalObject() As Object
            Get
                Return m_EvalObject
            End Get
            Set(ByVal value As Object)
                m_EvalObject = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The WrapperName fixes the wrapper element of the message body as EvaluatePolicyRules.Request
    ''' no matter what the class is called. The payload type RequestData is bound through the
    ''' generic RequestBase.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="EvaluatePolicyRules.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Pairs with Request in the same way, wrapping ResponseData under the
    ''' EvaluatePolicyRules.Response wrapper name.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="EvaluatePolicyRules.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
