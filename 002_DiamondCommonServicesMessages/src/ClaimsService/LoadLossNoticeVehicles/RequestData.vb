' Defines the WCF message contracts for loading loss notice vehicles. The request identifies the
' target by master id, image number, version id and package part number. The response returns a
' collection of LnVehicle and a Success flag. Request and Response wrap these in named message
' wrappers. Every member equal to its type default is omitted from the message and reads back as
' that default, so 0, False and Nothing round-trip unchanged.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNoticeVehicles
    ''' <summary>
    ''' The request registers LnVehicle as a known type even though none of its own members holds
    ''' one. The serializer accepts the registration either way.
    ''' </summary>
    <DataContract(), _
  KnownType(GetType(LnVehicle))> _
Public Class RequestData
        Inherits RequestDataBase

#Region "Public Instance Properties"

        ' ClaimControlId-->ClaimLnMasterId
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Private m_ClaimLnMasterId As Integer

        ''' <summary>
        ''' Travels with ClaimLnMasterId, VersionId and PackagePartNum. Each is omitted when 0 and
        ''' arrives as 0.
        ''' </summary>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Private m_ClaimLnImageNum As Integer


        'VersionId
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

        'PackagePartNum
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Private m_PackagePartNum As Integer

        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLnMasterId = value
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimLnImageNum = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        ''' <summary>
        ''' A PackagePartNum of 0 is not sent, so the receiver sees the same 0 it would see for an
        ''' unset value.
        ''' </summary>
        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                m_PackagePartNum = value
            End Set
        End Property
#End Region

    End Class

    <DataContract(), KnownType(GetType(LnVehicle))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Public Instance Properties"

        <DataMember(Name:="LnVehicles", EmitDefaultValue:=False)> _
        Private m_LnVehicles As InsCollection(Of LnVehicle)

        ''' <summary>
        ''' Success = False is not emitted, and a response without the element also reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property LnVehicles() As InsCollection(Of LnVehicle)
            Get
                ' Not lazily created: returns Nothing when no vehicles were set or the element was
                ' absent, so callers must test before looping.
                Return m_LnVehicles
            End Get
            Set(ByVal value As InsCollection(Of LnVehicle))
                m_LnVehicles = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

#Region " Serialization Callback Methods "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region
    End Class


    ''' <summary>
    ''' WrapperName sets the wrapper element for this request, and the response below is named the
    ''' same way with ".Response".
    ''' </summary>
    <MessageContract(WrapperName:="LoadLossNoticeVehicles.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadLossNoticeVehicles.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
