' Carries the agency id whose mail-to name and address are requested; a zero id is omitted and
' read as 0.
Imports System.Runtime.Serialization

Namespace BillingService.GetAgencyMailToNameAddress

    <DataContract()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region " Data Members "

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Int32

#End Region

#Region " Properties "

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
