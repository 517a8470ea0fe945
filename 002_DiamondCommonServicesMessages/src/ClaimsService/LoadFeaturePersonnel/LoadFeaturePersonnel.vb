' Sends a claim control id, claimant number and feature number together, and receives one
' PersonnelData object plus a success flag. Unlike the control-level personnel messages, the
' response holds a single object rather than a collection and carries no known-type attribute. The
' PersonnelData getter creates an empty instance on first read, so callers never get Nothing from
' it. Request and Response only bind the data classes to the base message types.
Imports System.ServiceModel

Namespace ClaimsService.LoadFeaturePersonnel


    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three ids are sent together, and any id left at 0 is omitted from the message and
        ''' arrives as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <Runtime.Serialization.DataMember(Name:="ClaimantNumber", EmitDefaultValue:=False)>
        Private m_ClaimantNumber As Integer

        <Runtime.Serialization.DataMember(Name:="FeatureNumber", EmitDefaultValue:=False)>
        Private m_FeatureNumber As Integer

        ''' <summary>
        ''' Get/set the ClaimControlid.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return (Me.m_ClaimControlId)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' Get/set the ClaimantNumber.
        ''' </summary>
        Public Property ClaimantNumber() As Integer
            Get
                Return (Me.m_ClaimantNumber)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimantNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Get/set the FeatureNumber.
        ''' </summary>
        Public Property FeatureNumber() As Integer
            Get
                Return (Me.m_FeatureNumber)
            End Get
            Set(ByVal value As Integer)
                Me.m_FeatureNumber = value
            End Set
        End Property
    End Class

    <Runtime.Serialization.DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing value is not emitted. If the field was never read or assigned before sending,
        ''' the receiver's getter supplies an empty PersonnelData.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PersonnelData", EmitDefaultValue:=False)>
        Private m_Personnel As Objects.Claims.PersonnelData

        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Personnel() As Objects.Claims.PersonnelData
            Get
                If (Me.m_Personnel Is Nothing) Then
                    Me.m_Personnel = New Objects.Claims.PersonnelData
                End If
                Return Me.m_Personnel
            End Get
            Set(ByVal value As Objects.Claims.PersonnelData)
                Me.m_Personnel = value
            End Set
        End Property


        ''' <summary>
        ''' Has no initializer, so it starts False like the other success flags and is written only
        ''' when True.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadFeaturePersonnel.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadFeaturePersonnel.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
