' Defines the messages for loading reinsurance data by treaty: the caller sends a
' ReinsuranceTreatyId and gets back a success flag plus claim feature and premium collections.
' Unlike the other reinsurance replies here, the Boolean travels as Success, and the name Result
' belongs to a collection.
Imports Diamond.Common.Objects.Reinsurance

Namespace ReinsuranceService.LoadTreatyReinsuranceData

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A treaty id of 0 is not emitted and arrives as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)> _
        Private m_ReinsuranceTreatyId As Integer


        Public Property ReinsuranceTreatyId As Integer
            Get
                Return m_ReinsuranceTreatyId
            End Get
            Set(ByVal value As Integer)
                m_ReinsuranceTreatyId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Success is omitted when False, so an absent Success element reads as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' The wire name is Result, not ReinsuranceClaimFeatureData, so a client matching by name
        ''' must look for Result to get the claim features. Renaming the field or property does not
        ''' change the wire name.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_ReinsuranceClaimFeatureData As InsCollection(Of ReinsuranceClaimFeature)

        ''' <summary>
        ''' This collection is omitted when Nothing and received as Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReinsurancePremiumData", EmitDefaultValue:=False)>
        Private m_ReinsurancePremiumData As InsCollection(Of ReinsurancePremium)


        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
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

        Public Property ReinsurancePremiumData As InsCollection(Of ReinsurancePremium)
            Get
                Return m_ReinsurancePremiumData
            End Get
            Set(ByVal Value As InsCollection(Of ReinsurancePremium))
                m_ReinsurancePremiumData = Value
            End Set
        End Property


    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadTreatyReinsuranceData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' The wrapper names LoadTreatyReinsuranceData.Request and LoadTreatyReinsuranceData.Response
    ''' name the element around each body and must match on both sides.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadTreatyReinsuranceData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
