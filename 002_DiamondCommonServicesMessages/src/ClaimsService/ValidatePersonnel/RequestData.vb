' Sends a PersonnelData object for validation along with a DiamondValidation object. The
' serializer works on the private fields, not the properties, so a DiamondValidation that no code
' has read is still Nothing and is omitted. Reading the property creates one, and the new object
' is then sent.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace ClaimsService.ValidatePersonnel

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="DiamondValidation", EmitDefaultValue:=False)> _
        Private m_DiamondValidation As Objects.DiamondValidation

        <DataMemberAttribute(Name:="Personnel", EmitDefaultValue:=False)> _
        Private m_Personnel As Objects.Claims.PersonnelData

        Public Sub New()
        End Sub

        Public Property DiamondValidation() As Objects.DiamondValidation
            Get
                ' Setting Nothing is allowed; the next read replaces it with a new
                ' DiamondValidation, so callers of the getter never receive Nothing.
                If IsNothing(m_DiamondValidation) Then m_DiamondValidation = New Objects.DiamondValidation()
                Return m_DiamondValidation
            End Get
            Set(ByVal value As Objects.DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property

        Public Property Personnel() As Objects.Claims.PersonnelData
            Get
                Return m_Personnel
            End Get
            Set(ByVal value As Objects.Claims.PersonnelData)
                m_Personnel = value
            End Set
        End Property

    End Class

End Namespace
