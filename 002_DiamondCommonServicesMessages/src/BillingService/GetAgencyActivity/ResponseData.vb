' Returns a success flag and a collection of agency activities from the accounting objects. The
' collection is created empty when the object is constructed and has no setter, so activities are
' added to it rather than replacing it.
Imports System.Runtime.Serialization
Imports Objects = Diamond.Common.Objects
Imports Accounting = Diamond.Common.Objects.Accounting

Namespace BillingService.GetAgencyActivity

    ''' <summary>
    ''' Objects and Accounting are import aliases. AgencyActivity is registered as a known type.
    ''' </summary>
    <DataContract()> _
       <KnownType(GetType(Accounting.AgencyActivity))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' Initializers are skipped on deserialization, so a reply that omitted this element leaves
        ''' the field Nothing.
        ''' </summary>
        <DataMember(Name:="AgencyActivities", EmitDefaultValue:=False)> Private m_AgencyActivities As Objects.InsCollection(Of Accounting.AgencyActivity) = New Objects.InsCollection(Of Accounting.AgencyActivity)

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

        Public ReadOnly Property AgencyActivities As Objects.InsCollection(Of Accounting.AgencyActivity)
            Get
                Return Me.m_AgencyActivities
            End Get
        End Property
#End Region

    End Class
End Namespace
