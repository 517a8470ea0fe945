' Request and reply for rating or issuing the policies of a negotiation group. The request sends a
' collection of negotiation group policies together with a RatePolicies flag, and the reply
' returns a collection of the same element type. Both classes keep each member in a private
' serialized field whose wire name matches its public property.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Enums

Namespace PolicyService.RateIssueNegotiationPolicies
    <System.ServiceModel.MessageContract(WrapperName:="RateIssueNegotiationPolicies.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="NegotiationGroupPolicies")> _
        Private m_NegotiationGroupPolicies As InsCollection(Of NegotiationGroupPolicy)

        ''' <summary>
        ''' Only True is written; False is omitted and reads back as False, so a request built
        ''' without setting the flag arrives with it off.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="RatePolicies")> _
        Private m_RatePolicies As Boolean


        Public Property NegotiationGroupPolicies() As InsCollection(Of NegotiationGroupPolicy)
            Get
                Return m_NegotiationGroupPolicies
            End Get
            Set(ByVal value As InsCollection(Of NegotiationGroupPolicy))
                m_NegotiationGroupPolicies = value
            End Set
        End Property

        Public Property RatePolicies() As Boolean
            Get
                Return m_RatePolicies
            End Get
            Set(ByVal value As Boolean)
                m_RatePolicies = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="RateIssueNegotiationPolicies.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


    ''' <summary>
    ''' KnownType registers NegotiationGroupPolicy so the serializer accepts it inside the reply's
    ''' collection.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(NegotiationGroupPolicy))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' This field has no initializer, so when the collection is left out of the message the
        ''' receiver reads Nothing, not an empty collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="NegotiationGroupPolicies")> _
        Private m_NegotiationGroupPolicies As InsCollection(Of NegotiationGroupPolicy)

        Public Property NegotiationGroupPolicies() As InsCollection(Of NegotiationGroupPolicy)
            Get
                Return m_NegotiationGroupPolicies
            End Get
            Set(ByVal value As InsCollection(Of NegotiationGroupPolicy))
                m_NegotiationGroupPolicies = value
            End Set
        End Property
    End Class

End Namespace
