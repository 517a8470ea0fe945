' Declares the messages for listing the attorneys of a claim firm. The request carries only the
' firm id, and the response returns a collection of Attorney objects. Request and Response wrap
' these payloads through RequestBase and ResponseBase.
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization

#Region "Namespace: LoadClaimFirmAttorneyList"

Namespace ClaimsService.LoadClaimFirmAttorneyList

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The firm id is left out of the message when it is 0.
        ''' </summary>
        <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)>
        Private m_ClaimFirmId As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimFirmId As Integer
            Get
                Return Me.m_ClaimFirmId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimFirmId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(Attorney))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' The field stays Nothing until it is read or assigned, and EmitDefaultValue False omits
        ''' it in that state. An empty collection that does exist is still written.
        ''' </summary>
        <DataMember(Name:="AttorneyList", EmitDefaultValue:=False)>
        Private m_AttorneyList As InsCollection(Of Attorney)
#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The getter creates an empty collection when the field is Nothing, so it never returns
        ''' Nothing, even after a message with no AttorneyList. The setter accepts Nothing, which
        ''' the next read turns into a new empty collection.
        ''' </summary>
        Public Property AttorneyList As InsCollection(Of Attorney)
            Get
                If m_AttorneyList Is Nothing Then
                    m_AttorneyList = New InsCollection(Of Attorney)
                End If
                Return Me.m_AttorneyList
            End Get
            Set(value As InsCollection(Of Attorney))
                Me.m_AttorneyList = value
            End Set
        End Property

#End Region

#Region " Serialization Events "

        ''' <summary>
        ''' The three serialization callbacks below have no body and change nothing.
        ''' </summary>
        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' LoadClaimFirmAttorneyListRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmAttorneyList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadClaimFirmAttorneyListResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmAttorneyList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
