' Selects the third parties to load with three integers: a ClaimLnMasterId, a ClaimLnImageNum and
' a VersionId. Each is omitted from the message when zero.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.Load3rdParty

    ''' <summary>
    ''' Registers ThirdParty with the data contract serializer as a type this contract may carry.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ThirdParty))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Local Fields"

        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Private m_ClaimLnMasterId As Integer

        ''' <summary>
        ''' Zero is treated as absent on the wire, so an image number of 0 cannot be told apart from
        ''' an image number that was never set.
        ''' </summary>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Private m_ClaimLnImageNum As Integer

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

#End Region

#Region "Public Properties"

        Public Property ClaimLnMasterId As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLnMasterId = value
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimLnImageNum = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
