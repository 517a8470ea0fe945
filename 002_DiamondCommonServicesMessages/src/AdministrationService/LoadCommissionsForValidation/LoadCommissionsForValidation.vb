' Defines the WCF messages for loading agency commissions for validation. RequestData selects by
' AgencyId, CompanyStateLobId and AgencyCommissionTypeId. ResponseData returns the matching
' AgencyCommission records, which come from the Policy.Agency objects namespace. Request and
' Response wrap the data classes through the generic base classes.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadCommissionsForValidation
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three ids skip default values. An AgencyCommissionTypeId left at 0, for example, is
        ''' not written and is received as 0, so a sender cannot tell an omitted id apart from an
        ''' explicit 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get

            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get

            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property


        <DataMember(Name:="AgencyCommissionTypeId", EmitDefaultValue:=False)>
        Private m_AgencyCommissionTypeId As Integer
        Public Property AgencyCommissionTypeId() As Integer
            Get
                Return m_AgencyCommissionTypeId
            End Get

            Set(ByVal value As Integer)
                m_AgencyCommissionTypeId = value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(AgencyCommission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' There is no initializer, so a new ResponseData exposes Nothing until AgencyCommissions
        ''' is set. A Nothing value is omitted from the message and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="AgencyCommissions", EmitDefaultValue:=False)>
        Private m_AgencyCommissions As InsCollection(Of AgencyCommission)
        Public Property AgencyCommissions() As InsCollection(Of AgencyCommission)
            Get
                Return m_AgencyCommissions
            End Get

            Set(ByVal value As InsCollection(Of AgencyCommission))
                m_AgencyCommissions = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
    End Class

    ''' <summary>
    ''' The wrapper names match the namespace name and fix the SOAP element names.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCommissionsForValidation.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadCommissionsForValidation.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
