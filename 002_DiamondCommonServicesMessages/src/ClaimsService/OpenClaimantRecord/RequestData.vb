' Carries the input for opening a claimant record on a claim: which claim control record, claimant
' and feature to act on, and whether reserves are added at the same time. It is a WCF data
' contract, so only the four marked private fields travel on the wire, and the public properties
' just read and write them.
#Region " Imports "

Imports System.ServiceModel
Imports System.Runtime.Serialization

#End Region


Namespace ClaimsService.OpenClaimantRecord


#Region " Request "
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a zero id is left out of the message and read back as zero,
        ''' so zero cannot be told apart from unset.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
        Private m_FeatureNum As Integer

        ''' <summary>
        ''' Flag to Add reserves when Opening Claimant
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AddReserves", EmitDefaultValue:=False)> _
        Private m_AddReserves As Boolean

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        Public Property AddReserves() As Boolean
            Get
                Return m_AddReserves
            End Get
            Set(value As Boolean)
                m_AddReserves = value
            End Set
        End Property
    End Class
#End Region

End Namespace
