Namespace ClaimsService

Namespace CheckforSameDeductibleApplied

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' All three key fields use EmitDefaultValue False, so any of them left at 0 is not written
        ''' to the message and is read back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' DataItem is marked both Serializable and DataContract. Under the data-contract serializer,
    ''' only the two DataMember fields are sent; both are reference types and are omitted when
    ''' Nothing.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract()>
    Public Class DataItem
        Inherits Diamond.Common.Objects.InsObject

        <System.Runtime.Serialization.DataMember(Name:="FeatureData", EmitDefaultValue:=False)>
        Private m_FeatureData As Diamond.Common.Objects.Claims.Feature.Feature

        Public Property FeatureData() As Diamond.Common.Objects.Claims.Feature.Feature
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.Feature.Feature)
                m_FeatureData = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As Diamond.Common.Objects.DiamondValidation

        Public Property DiamondValidation() As Diamond.Common.Objects.DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(ByVal value As Diamond.Common.Objects.DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType lets the serializer accept a DataItem instance anywhere in this response's object
    ''' graph where the declared type is one of DataItem's base types. Without it, such an instance
    ''' fails to serialize.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' A False result is omitted from the message, and the receiver sees the absent member as
        ''' False. Because of this, a missing member and an explicit False cannot be told apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SameDeductibleApplied", EmitDefaultValue:=False)>
        Private m_SameDeductibleApplied As Boolean

        Public Property SameDeductibleApplied() As Boolean
            Get
                Return m_SameDeductibleApplied
            End Get
            Set(ByVal value As Boolean)
                m_SameDeductibleApplied = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="CheckforSameDeductibleApplied.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="CheckforSameDeductibleApplied.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
