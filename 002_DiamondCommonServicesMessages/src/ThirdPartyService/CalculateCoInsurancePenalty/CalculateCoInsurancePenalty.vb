' Defines the request and response payloads for a co-insurance penalty calculation call, each
' wrapped by a WCF message contract through the generic RequestBase and ResponseBase classes. The
' request carries a collection of Xactware appraisal estimates plus claim identifiers, and the
' response returns an appraisal collection of the same type. Both data classes serialize private
' fields rather than properties, so the wire names come from each DataMember Name and renaming a
' property does not change the contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.CalculateCoInsurancePenalty

#Region "Request Classes"

    <KnownType(GetType(System.IO.Stream))>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' EmitDefaultValue False leaves a Nothing collection out of the message;
        ''' DataContractSerializer does not run constructors, so a missing element leaves this field
        ''' Nothing until the getter below creates it.
        ''' </summary>
        <DataMember(Name:="Appraisals", EmitDefaultValue:=False)>
        Private m_Appraisals As InsCollection(Of XactwareAppraisalEstimate)
        ''' <summary>
        ''' Zero values of these Int32 members are not written, and an absent element deserializes
        ''' as 0, so 0 round-trips unchanged but cannot be told apart from a value that was never
        ''' sent.
        ''' </summary>
        <DataMember(Name:="XactwareAppraisalEstimateId", EmitDefaultValue:=False)>
        Private m_XactwareAppraisalEstimateId As Int32
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Int32
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Int32
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Int32


#End Region

#Region "Constructors"

#End Region

#Region "Public Properties"

        Public Property Appraisals() As InsCollection(Of XactwareAppraisalEstimate)
            Get
                ' Lazy creation means callers can add to Appraisals without a null check; setting
                ' Nothing is allowed, and the next read swaps in a fresh empty collection.
                If m_Appraisals Is Nothing Then
                    m_Appraisals = New InsCollection(Of XactwareAppraisalEstimate)
                End If
                Return m_Appraisals
            End Get
            Set(ByVal value As InsCollection(Of XactwareAppraisalEstimate))
                m_Appraisals = value
            End Set
        End Property

        Public Property XactwareAppraisalEstimateId As Int32
            Get
                Return m_XactwareAppraisalEstimateId
            End Get
            Set(ByVal value As Int32)
                m_XactwareAppraisalEstimateId = value
            End Set
        End Property

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Int32)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum As Int32
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Int32)
                m_ClaimFeatureNum = value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region "Response Classes"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variables"

        <DataMember(Name:="Appraisals", EmitDefaultValue:=False)>
        Private m_Appraisals As InsCollection(Of XactwareAppraisalEstimate)

#End Region

#Region "Constructors"

#End Region

#Region "Public Properties"

        Public Property Appraisals() As InsCollection(Of XactwareAppraisalEstimate)
            Get
                ' Same lazy creation as the request, so a response whose Appraisals element was
                ' omitted still reads as an empty collection.
                If m_Appraisals Is Nothing Then
                    m_Appraisals = New InsCollection(Of XactwareAppraisalEstimate)
                End If
                Return m_Appraisals
            End Get
            Set(ByVal value As InsCollection(Of XactwareAppraisalEstimate))
                m_Appraisals = value
            End Set
        End Property

#End Region

    End Class

#End Region

    <MessageContract(WrapperName:="CalculateCoInsurancePenalty.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CalculateCoInsurancePenalty.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
