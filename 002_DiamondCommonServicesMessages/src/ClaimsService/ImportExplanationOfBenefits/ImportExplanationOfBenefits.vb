' Defines the ImportExplanationOfBenefits message pair: the request sends one FeatureData object,
' and the response returns a collection of ExplanationOfBenefits plus a Success flag. Both data
' classes declare KnownType for the object types they carry, so the serializer can read those
' instances back.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.ImportExplanationOfBenefits

#Region "Request Data"

    <DataContract()>
    <KnownType(GetType(FeatureData))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="FeatureData", EmitDefaultValue:=False)>
        Private m_FeatureData As FeatureData

        Public Property FeatureData As FeatureData
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As FeatureData)
                m_FeatureData = value
            End Set
        End Property
    End Class

#End Region

#Region "Response Data"

    <DataContract()>
    <KnownType(GetType(ExplanationOfBenefits))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer gives senders a ready empty collection, but the serializer does not run
        ''' field initializers when it builds an object, so on the receiving side this stays Nothing
        ''' if the member was not in the message.
        ''' </summary>
        <DataMember(Name:="ExplanationOfBenefitsdata", EmitDefaultValue:=False)>
        Private m_ExplanationOfBenefitsData As InsCollection(Of ExplanationOfBenefits) = New InsCollection(Of ExplanationOfBenefits)()

        ''' <summary>
        ''' False is the default and is not written; a receiver reads False either way.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property ExplanationOfBenefitsData As InsCollection(Of ExplanationOfBenefits)
            Get
                Return Me.m_ExplanationOfBenefitsData
            End Get
            Set(ByVal value As InsCollection(Of ExplanationOfBenefits))

                ' Replaces the collection wholesale and accepts Nothing, which then leaves the
                ' member out of the message.
                Me.m_ExplanationOfBenefitsData = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

#End Region

#Region "Request And Response"

    <MessageContract(WrapperName:="ImportExplanationOfBenefits.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="ImportExplanationOfBenefits.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region

End Namespace
