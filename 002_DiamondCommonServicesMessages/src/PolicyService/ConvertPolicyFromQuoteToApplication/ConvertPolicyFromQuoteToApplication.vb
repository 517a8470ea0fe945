' Carries a policy image both ways for the quote-to-application conversion: the request sends an
' image, and the response returns a success flag with an image. Request and Response wrap the two
' data classes in the generic base message types.
Imports System.Runtime.Serialization

Namespace PolicyService.ConvertPolicyFromQuoteToApplication

#Region "Request"

    ''' <summary>
    ''' KnownType adds TransType to the types the serializer will accept while reading or writing
    ''' this contract.
    ''' </summary>
    <DataContract(), KnownType(GetType(Common.Enums.TransType))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Image", EmitDefaultValue:=False)> Private m_Image As Common.Objects.Policy.Image
        Public Property Image() As Common.Objects.Policy.Image
            Get
                Return Me.m_Image
            End Get
            Set
                Me.m_Image = value
            End Set
        End Property

    End Class

#End Region

#Region "Response"

    <Global.System.Runtime.Serialization.DataContractAttribute()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the request's Image, this member does not set EmitDefaultValue False, so a
        ''' Nothing image is still written as a nil element rather than left out.
        ''' </summary>
        <DataMember(Name:="Image")> Private m_Image As Common.Objects.Policy.Image
        Public Property Image() As Common.Objects.Policy.Image
            Get
                Return Me.m_Image
            End Get
            Set
                Me.m_Image = value
            End Set
        End Property

    End Class

#End Region

#Region "Request"

    <Global.System.ServiceModel.MessageContractAttribute(WrapperName:="ConvertPolicyFromQuoteToApplication.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region "Response"

    <Global.System.ServiceModel.MessageContractAttribute(WrapperName:="ConvertPolicyFromQuoteToApplication.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
