' Defines the messages for loading the reinsurance data of one claim: the caller sends a
' ClaimControlId and gets back a result flag with claim feature and claim control collections. The
' reply members use the same wire names and types as the CreateReinsuranceClaimData reply, so code
' that reads either reply can treat the two alike.
Imports Diamond.Common.Objects.Reinsurance

Namespace ReinsuranceService.LoadClaimReinsuranceData

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A ClaimControlId of 0 is not emitted and arrives as 0, so the id must be set before
        ''' sending.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer


        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Result is left out when False and reads as False on receipt.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Boolean

        ''' <summary>
        ''' Each collection is omitted when Nothing, so the caller gets Nothing, not an empty
        ''' collection, when the service sets none.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReinsuranceClaimFeatureData", EmitDefaultValue:=False)> _
        Private m_ReinsuranceClaimFeatureData As InsCollection(Of ReinsuranceClaimFeature)

        <Runtime.Serialization.DataMember(Name:="ReinsuranceClaimData", EmitDefaultValue:=False)> _
        Private m_ReinsuranceClaimData As InsCollection(Of ReinsuranceClaimControl)

        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal value As Boolean)
                m_Result = value
            End Set
        End Property

        Public Property ReinsuranceClaimFeatureData As InsCollection(Of ReinsuranceClaimFeature)
            Get
                Return m_ReinsuranceClaimFeatureData
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceClaimFeature))
                m_ReinsuranceClaimFeatureData = Value
            End Set
        End Property

        Public Property ReinsuranceClaimData As InsCollection(Of ReinsuranceClaimControl)
            Get
                Return m_ReinsuranceClaimData
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceClaimControl))
                m_ReinsuranceClaimData = Value
            End Set
        End Property


    End Class

    ''' <summary>
    ''' Request and Response bind this file's RequestData and ResponseData to the wrapper element
    ''' names LoadClaimReinsuranceData.Request and LoadClaimReinsuranceData.Response.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimReinsuranceData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimReinsuranceData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
