' Defines the WCF messages for loading the available company, state and LOB combinations for an
' agency. RequestData carries AgencyId, CompanyId and StateId, and ResponseData returns a
' collection of Administration.LoadAvailableCompanyStateLobAgency objects. Request and Response
' wrap these through the generic base classes.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAvailableCompanyStateLobAgency

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The three ids have no initializer and skip default values. Any id left at 0, for example
        ''' StateId, is absent from the message and arrives as 0.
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

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get

            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property


        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get

            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property


    End Class

    <DataContract()>
    <KnownType(GetType(Administration.LoadAvailableCompanyStateLobAgency))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The field is named m_AgencyLobs, but it travels as "LoadAvailableCompanyStateLobAgency".
        ''' It has no initializer, so a new ResponseData returns Nothing until a collection is
        ''' assigned. A Nothing collection is omitted and is received as Nothing.
        ''' </summary>
        <DataMember(Name:="LoadAvailableCompanyStateLobAgency", EmitDefaultValue:=False)>
        Private m_AgencyLobs As InsCollection(Of Administration.LoadAvailableCompanyStateLobAgency)
        Public Property LoadAvailableCompanyStateLobAgency() As InsCollection(Of Administration.LoadAvailableCompanyStateLobAgency)
            Get
                Return m_AgencyLobs
            End Get

            Set(ByVal value As InsCollection(Of Administration.LoadAvailableCompanyStateLobAgency))
                m_AgencyLobs = value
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
    ''' The wrapper names repeat the namespace name, and they set the element names that clients
    ''' must match.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAvailableCompanyStateLobAgency.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAvailableCompanyStateLobAgency.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
