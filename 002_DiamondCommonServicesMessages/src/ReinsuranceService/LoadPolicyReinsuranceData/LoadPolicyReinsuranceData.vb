' Defines the messages for loading a policy's reinsurance data: the caller sends a PolicyId and
' gets back a result flag and a ReinsurancePremium collection. These are the same names and types
' the CreateReinsurancePremiumData reply uses.
Imports Diamond.Common.Objects.Reinsurance

Namespace ReinsuranceService.LoadPolicyReinsuranceData

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is not written and reads back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer


        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Result is omitted when False, so an absent element and False read the same.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Boolean

        ''' <summary>
        ''' This collection arrives as Nothing when the service sets none. An empty collection is
        ''' written and arrives empty.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReinsurancePremiumData", EmitDefaultValue:=False)> _
        Private m_ReinsurancePremiumData As InsCollection(Of ReinsurancePremium)

        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal value As Boolean)
                m_Result = value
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyReinsuranceData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyReinsuranceData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
