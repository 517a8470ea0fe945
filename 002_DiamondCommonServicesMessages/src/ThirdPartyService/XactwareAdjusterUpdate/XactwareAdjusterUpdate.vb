' Defines the request and response messages for an adjuster update call. The request holds only
' Boolean and Integer values: flags plus ids for a claim control, a policy, a policy image and an
' inside adjuster. It therefore needs no serialization callbacks, because with
' EmitDefaultValue:=False a False or 0 is simply omitted, and the deserialized field keeps that
' same default. The response data declares no members of its own. Request and Response only name
' the wrapper elements around the two data classes.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace ThirdPartyService.XactwareAdjusterUpdate

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


#Region " Data Elements "
        ''' <summary>
        ''' Default values are not emitted, so the receiver cannot tell an id of 0 that was sent
        ''' from one that was never set; 0 and False act as the "no value" case for every member
        ''' here.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="ClaimControlInsideAdjusterId", EmitDefaultValue:=False)>
        Private m_ClaimControlInsideAdjusterId As Integer


        <DataMember(Name:="IsFromClaimControl", EmitDefaultValue:=False)>
        Private m_IsFromClaimControl As Boolean

#End Region

#Region " Data Element Accessors "

        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property ClaimControlInsideAdjusterId() As Integer
            Get
                Return m_ClaimControlInsideAdjusterId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlInsideAdjusterId = value
            End Set
        End Property

        Public Property IsFromClaimControl() As Boolean
            Get
                Return m_IsFromClaimControl
            End Get
            Set(ByVal value As Boolean)
                m_IsFromClaimControl = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' The constructor and the callbacks below are empty, and ResponseData adds no data
        ''' members, so the response body holds only what ResponseDataBase declares.
        ''' </summary>
        Public Sub New()

        End Sub

#Region " Serialization Methods "

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)


        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)


        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)


        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Names the request wrapper element; the body type comes from RequestBase(Of RequestData).
    ''' </summary>
    <MessageContract(WrapperName:="XactwareAdjusterUpdate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="XactwareAdjusterUpdate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
