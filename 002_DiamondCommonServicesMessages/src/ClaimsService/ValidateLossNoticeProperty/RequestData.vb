' Sends one LnProperty object for validation; it has no lazy creation, so it is Nothing until set
' and is then omitted from the message.
Imports Diamond.Common.Objects.Claims.LossNotice
Imports System.Runtime.Serialization

Namespace ClaimsService.ValidateLossNoticeProperty

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="LnProperty", EmitDefaultValue:=False)> _
        Private m_LnProperty As LnProperty

        Public Sub New()
        End Sub

        Public Property LnProperty() As LnProperty
            Get
                Return m_LnProperty
            End Get
            Set(ByVal value As LnProperty)
                m_LnProperty = value
            End Set
        End Property

    End Class

End Namespace
