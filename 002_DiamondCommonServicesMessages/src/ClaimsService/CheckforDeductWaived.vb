' Declares the message pair for the CheckforDeductWaived claims-service call. RequestData carries
' three integer keys, ClaimControlId, ClaimantNum and FeatureNum, and ResponseData returns a
' single integer, DeductibleWaived. Request and Response wrap those payloads as WCF message
' contracts through RequestBase and ResponseBase. Both payloads are data contracts, so only
' members marked DataMember go on the wire, under the names given in the attribute.
Namespace ClaimsService

Namespace CheckforDeductWaived

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a value of 0 is left out of the message. The receiver then
        ''' reads the missing member back as 0, so zero still arrives as zero. The Name string, not
        ''' the field name, is the wire key: renaming m_ClaimControlId is harmless, but changing
        ''' Name breaks callers built against it.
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

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' DeductibleWaived is an Integer rather than a Boolean, so the service can return any
        ''' number. A result of 0 is omitted from the message and reads back as 0 on the client.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DeductibleWaived", EmitDefaultValue:=False)>
        Private m_DeductibleWaived As Integer

        Public Property DeductibleWaived() As Integer
            Get
                Return m_DeductibleWaived
            End Get
            Set(ByVal value As Integer)
                m_DeductibleWaived = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="CheckforDeductWaived.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="CheckforDeductWaived.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
