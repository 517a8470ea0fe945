' Defines the AddLossNoticeAirportAppraisalsWorkflow message pair. The request body carries a
' collection of LnAirportAppraisal items together with a User and a ClaimControlId, and the
' response body returns a success flag. The bodies are data contracts serialized through their
' private fields, wrapped by message contracts derived from RequestBase and ResponseBase.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice


Namespace Global.Diamond.Common.Services.Messages.ClaimsService.AddLossNoticeAirportAppraisalsWorkflow

    ''' <summary>
    ''' Lists LnAirportAppraisal, the element type of LnAirportAppraisals, as a known type for the
    ''' serializer.
    ''' </summary>
    <DataContract, KnownType(GetType(LnAirportAppraisal))>
    Public Class RequestData
        Inherits RequestDataBase
#Region " Type Member(s) "
        ''' <summary>
        ''' The wire name is LnAirportAppraisals. The field starts as Nothing and is omitted while
        ''' Nothing, whereas an assigned empty collection is written.
        ''' </summary>
        <DataMember(Name:="LnAirportAppraisals", EmitDefaultValue:=False)>
        Private m_LnAirportAppraisals As InsCollection(Of LnAirportAppraisal)
        ''' <summary>
        ''' The User travels with the request, and a Nothing User is not written.
        ''' </summary>
        <DataMember(Name:="User", EmitDefaultValue:=False)>
        Private m_User As User
        ''' <summary>
        ''' This identifies the claim control record by integer. Since 0 is the default it is
        ''' omitted, so the receiver sees 0 for both unset and zero.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
        Public Property LnAirportAppraisals() As InsCollection(Of LnAirportAppraisal)
            Get
                Return Me.m_LnAirportAppraisals
            End Get
            Set(ByVal value As InsCollection(Of LnAirportAppraisal))
                Me.m_LnAirportAppraisals = value
            End Set
        End Property

        Public Property User() As User
            Get
                Return Me.m_User
            End Get
            Set(ByVal value As User)
                Me.m_User = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs after the serializer has filled the fields from the message, the point at which the
        ''' read values are available.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Type Member(s) "
        ''' <summary>
        ''' With EmitDefaultValue False, a Success of False produces no element and reads back as
        ''' False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
#End Region

#Region " Object Method(s) "
#End Region
    End Class

    <MessageContract(WrapperName:="AddLossNoticeAirportAppraisalsWorkflow.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="AddLossNoticeAirportAppraisalsWorkflow.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
