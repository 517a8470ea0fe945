' Input for loading claim control screen data: a claim control id, a version id and two flags, one
' marking a call from the web and one asking whether the policy image should change. Fields are
' serialized directly and omitted at their defaults.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimControlScreenData

    <DataContract> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Local Fields"

        <DataMember(Name:="CalledFromWeb", EmitDefaultValue:=False)> _
        Private m_CalledFromWeb As Boolean


        ''' <summary>
        ''' Int32 is the same type as the Integer used for VersionId. Both are omitted from the
        ''' message when zero.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Int32


        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

        ''' <summary>
        ''' Left out of the message when False, so the receiver only sees True when a caller has set
        ''' it.
        ''' </summary>
        <DataMember(Name:="CheckIfPolicyImageShouldChange", EmitDefaultValue:=False)> _
        Private m_CheckIfPolicyImageShouldChange as Boolean

#End Region

#Region "Properties"

        Public Property CalledFromWeb As Boolean
            Set(value As Boolean)
                m_CalledFromWeb = value
            End Set
            Get
                Return m_CalledFromWeb
            End Get
        End Property

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set
                m_VersionId = Value
            End Set
        End Property

        Public Property CheckIfPolicyImageShouldChange As Boolean
            Get
                Return m_CheckIfPolicyImageShouldChange
            End Get
            Set
                m_CheckIfPolicyImageShouldChange = Value
            End Set
        End Property

#End Region
    End Class
End Namespace
