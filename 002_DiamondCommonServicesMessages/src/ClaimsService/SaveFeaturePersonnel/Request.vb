' Defines the SaveFeaturePersonnel messages: a RequestData carrying one FeatureData object and two
' origin flags, a ResponseData with a Success flag and a DiamondValidation result, and a Request
' that wraps RequestData in a message contract. All members use EmitDefaultValue:=False, so False
' flags and a Nothing FeatureData are left out of the serialized message.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace ClaimsService.SaveFeaturePersonnel
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(EmitDefaultValue:=False, Name:="FeatureData")>
        Private m_FeatureData As Objects.Claims.Feature.FeatureData
        ''' <summary>
        ''' Both flags start False. A False flag is not written and an absent flag reads back as
        ''' False, so only True values actually travel.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FromSubmission")>
        Private m_FromSubmission As Boolean = False
        <DataMember(EmitDefaultValue:=False, Name:="FromBulkReassignment")>
        Private m_FromBulkReassignment As Boolean = False

        Property FeatureData() As Objects.Claims.Feature.FeatureData
            Get
                Return Me.m_FeatureData
            End Get
            Set(value As Objects.Claims.Feature.FeatureData)
                Me.m_FeatureData = value
            End Set
        End Property

        Property FromSubmission As Boolean
            Get
                Return Me.m_FromSubmission
            End Get
            Set(value As Boolean)
                Me.m_FromSubmission = value
            End Set
        End Property

        Property FromBulkReassignment As Boolean
            Get
                Return Me.m_FromBulkReassignment
            End Get
            Set(value As Boolean)
                Me.m_FromBulkReassignment = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean = False
        ''' <summary>
        ''' The initializer gives a ResponseData built in code a ready DiamondValidation object. The
        ''' data contract serializer skips field initializers when reading, though, so after
        ''' deserialization this field is Nothing if the member was not sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="XactwareDiamondValidation")>
        Private m_XactwareDiamondValidation As DiamondValidation = New DiamondValidation

        Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property
        Public Property XactwareDiamondValidation As Objects.DiamondValidation
            Get
                Return Me.m_XactwareDiamondValidation
            End Get
            Set(value As Objects.DiamondValidation)
                Me.m_XactwareDiamondValidation = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveFeaturePersonnel.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class
End Namespace
