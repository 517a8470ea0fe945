' Defines the request for loading an agency's EFT entries, keyed by a single agency id and wrapped
' as LoadAgencyEFT.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgencyEFT
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An AgencyId of 0 is omitted and reads back as 0 on the receiving side.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As Integer)
                Me.m_AgencyId = value
            End Set
        End Property

    End Class
    <MessageContract(WrapperName:="LoadAgencyEFT.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
