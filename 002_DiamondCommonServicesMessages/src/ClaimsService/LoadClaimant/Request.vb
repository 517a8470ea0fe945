' Defines the request for loading one claimant. The claimant is identified by version id, claim
' control id and claimant number, and a flag can restrict loading to entity data. Request wraps
' RequestData through RequestBase under LoadClaimant.Request. All four members have
' EmitDefaultValue off, so zeros and False are not sent and read back as those same defaults.
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadClaimant

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        ''' <summary>
        ''' A claimant number of 0 is dropped from the message and reads back as 0, so 0 cannot be
        ''' told apart from an unset value.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer
        ''' <summary>
        ''' False is the default and is omitted, so only True actually travels in the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="OnlyLoadEntityData", EmitDefaultValue:=False)>
        Private m_OnlyLoadEntityData As Boolean

        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal value As Integer)
                Me.m_VersionId = value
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

        Public Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        Public Property OnlyLoadEntityData() As Boolean
            Get
                Return Me.m_OnlyLoadEntityData
            End Get
            Set(ByVal value As Boolean)
                Me.m_OnlyLoadEntityData = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimant.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
