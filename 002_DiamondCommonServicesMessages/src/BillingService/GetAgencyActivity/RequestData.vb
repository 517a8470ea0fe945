' Asks for an agency's activity, given a system date and an agency id. SysDate is omitted when it
' holds its type's default value, and AgencyId is omitted when zero.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetAgencyActivity

    <DataContract()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

        <DataMember(Name:="SysDate", EmitDefaultValue:=False)> Private m_SysDate As InsDateTime
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Int32

#End Region

#Region " Properties "
        Public Property SysDate As InsDateTime
            Get
                Return Me.m_SysDate
            End Get
            Set(value As InsDateTime)
                Me.m_SysDate = value
            End Set
        End Property

        Public Property AgencyId As Int32
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Int32)
                Me.m_AgencyId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
