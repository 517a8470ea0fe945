' Bundles one FeatureData object with three integer ids as data-contract members on private
' fields. FeatureData has no lazy creation, so it stays Nothing unless a caller sets it, and is
' then left out of the message. Every integer with a value of 0 is likewise dropped, and the
' receiver sees the default 0.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadFeatureInitialReserves

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="FeatureData", EmitDefaultValue:=False)> _
        Private m_FeatureData As Objects.Claims.Feature.FeatureData

        ''' <summary>
        ''' ClaimLossTypeId, ClaimFaultId and ClaimSeverityId follow the same rule: 0 is never
        ''' written, so "unset" and "zero" look alike on the service side.
        ''' </summary>
        <DataMemberAttribute(Name:="ClaimLossTypeId", EmitDefaultValue:=False)> _
        Private m_ClaimLossTypeId As Integer

        <DataMemberAttribute(Name:="ClaimFaultId", EmitDefaultValue:=False)> _
        Private m_ClaimFaultId As Integer
        <DataMemberAttribute(Name:="ClaimSeverityId", EmitDefaultValue:=False)> _
        Private m_ClaimSeverityId As Integer

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Getter returns the field as is; reading it on a new instance gives Nothing, not an empty
        ''' FeatureData.
        ''' </summary>
        Public Property FeatureData() As Objects.Claims.Feature.FeatureData
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As Objects.Claims.Feature.FeatureData)
                m_FeatureData = value
            End Set
        End Property

        Public Property ClaimLossTypeId() As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLossTypeId = value
            End Set
        End Property

        Public Property ClaimFaultId() As Integer
            Get
                Return m_ClaimFaultId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFaultId = value
            End Set
        End Property
        Public Property ClaimSeverityId() As Integer
            Get
                Return m_ClaimSeverityId
            End Get
            Set(ByVal value As Integer)
                m_ClaimSeverityId = value
            End Set
        End Property
    End Class

End Namespace
