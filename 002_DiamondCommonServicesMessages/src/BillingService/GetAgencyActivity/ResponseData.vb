Imports System.Runtime.Serialization
Imports iPos = Diamond.Common.Objects
Imports Dia = Diamond.Common.Objects.Accounting

Namespace BillingService.GetAgencyActivity

    ''' <summary>
    ''' iPos and Dia are import aliases. AgencyActivity is registered as a known type.
    ''' </summary>
    <DataContract()> _
       <KnownType(GetType(Dia.AgencyActivity))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="AgencyActivities", EmitDefaultValue:=False)> Private m_AgencyActivities As iPos.InsCollection(Of Dia.AgencyActivity) = New iPos.InsCollection(Of Dia.AgencyActivity)

#End Region

#Region " Properties "
        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only, so callers add to the collection in place. The serializer fills the field
        ''' directly and skips the initializer when reading.
        ''' </summary>
        Public ReadOnly Property AgencyActivities As iPos.InsCollection(Of Dia.AgencyActivity)
            Get
                Return Me.m_AgencyActivities
            End Get
        End Property
#End Region

    End Class
End Namespace
