' Sends a single ClaimControlId to ask for the exposure list; because EmitDefaultValue is off, a 0
' id is not written at all.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadExposureList

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        Public Sub New()
        End Sub

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

    End Class

End Namespace
