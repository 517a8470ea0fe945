' Defines the request and response data for loading agency reimbursements. The request carries an
' agency identifier and a company state LOB identifier. The response carries the results as an
' InsCollection of AgencyReimbursement.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyReimbursement
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A value of 0 is omitted from the message, so the receiver cannot tell 0 from an unset
        ''' value.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        ''' <summary>
        ''' Follows the same rule as AgencyId: 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType registers AgencyReimbursement so the serializer accepts it inside the collection.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(AgencyReimbursement))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The member is named after the operation rather than its contents; a Nothing collection
        ''' is omitted and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="LoadAgencyReimbursement", EmitDefaultValue:=False)> _
        Private m_LoadAgencyReimbursement As InsCollection(Of AgencyReimbursement)

        Public Property LoadAgencyReimbursement() As InsCollection(Of AgencyReimbursement)
            Get
                Return m_LoadAgencyReimbursement
            End Get
            Set(ByVal value As InsCollection(Of AgencyReimbursement))
                m_LoadAgencyReimbursement = value
            End Set
        End Property
        ''' <summary>
        ''' These callbacks have empty bodies, so serialization leaves the collection untouched.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

End Namespace
