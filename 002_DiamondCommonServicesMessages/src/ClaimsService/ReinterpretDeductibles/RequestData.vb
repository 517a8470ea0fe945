' Holds a claim control id and a claim loss type id for ReinterpretDeductibles, as a data contract
' deriving from RequestDataBase. Each id is omitted from the message when it is 0.
Imports System.Runtime.Serialization

Namespace ClaimsService.ReinterpretDeductibles
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer = Nothing
        ''' <summary>
        ''' For example, ClaimControlId 5 with ClaimLossTypeId 0 sends only ClaimControlId, and the
        ''' receiver reads the loss type as 0.
        ''' </summary>
        <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)> _
        Private m_ClaimLossTypeId As Integer = Nothing

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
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

    End Class

End Namespace
