' Sends an LnVehicle object together with an IsShellPolicy flag for validation. A Nothing
' LnVehicle and a False flag are both omitted because EmitDefaultValue is off, and the service
' reads them back as Nothing and False.
Imports Diamond.Common.Objects.Claims.LossNotice
Imports System.Runtime.Serialization

Namespace ClaimsService.ValidateLossNoticeVehicle

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="LnVehicle", EmitDefaultValue:=False)> _
        Private m_LnVehicle As LnVehicle

        ''' <summary>
        ''' Only True is written on the wire.
        ''' </summary>
        <DataMemberAttribute(Name:="IsShellPolicy", EmitDefaultValue:=False)> _
        Private m_IsShellPolicy As Boolean

        Public Sub New()
        End Sub

        Public Property LnVehicle() As LnVehicle
            Get
                Return m_LnVehicle
            End Get
            Set(ByVal value As LnVehicle)
                m_LnVehicle = value
            End Set
        End Property

        Public Property IsShellPolicy() As Boolean
            Get
                Return m_IsShellPolicy
            End Get
            Set(ByVal value As Boolean)
                m_IsShellPolicy = value
            End Set
        End Property

    End Class

End Namespace
