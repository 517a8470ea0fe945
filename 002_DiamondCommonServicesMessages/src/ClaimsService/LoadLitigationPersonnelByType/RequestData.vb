' Sends a claim personnel type id and an existing claim personnel id to
' LoadLitigationPersonnelByType. Both are integers that are omitted from the message when 0, so a
' receiver cannot tell 0 from an unset value.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadLitigationPersonnelByType
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
        Public Sub New()

        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Dim m_ClaimPersonnelTypeId As Integer
        Public Property ClaimPersonnelTypeId() As Integer
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimPersonnelTypeId = Value
            End Set
        End Property

        <DataMember(Name:="ExistingClaimPersonnelId", EmitDefaultValue:=False)>
        Dim m_ExistingClaimPersonnelId As Integer
        Public Property ExistingClaimPersonnelId() As Integer
            Get
                Return m_ExistingClaimPersonnelId
            End Get
            Set(ByVal Value As Integer)
                m_ExistingClaimPersonnelId = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
