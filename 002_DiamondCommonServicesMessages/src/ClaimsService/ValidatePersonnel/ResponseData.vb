' Returns one Success flag; False is left out of the reply and the client reads False from its
' field default.
Imports System.Runtime.Serialization

Namespace ClaimsService.ValidatePersonnel

    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Sub New()

        End Sub

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

End Namespace
