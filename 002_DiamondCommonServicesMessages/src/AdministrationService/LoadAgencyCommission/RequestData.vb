' Carries an agency id and a CompanyStateLobId to the service and a collection of AgencyCommission
' back, as WCF data and message contracts. Request and Response wrap the two data classes in named
' messages through the generic base classes. Ids of 0 and a Nothing collection are left off the
' wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyCommission

    <DataContract()> _
Public Class RequestData

        Inherits RequestDataBase

#Region "Data Members"

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        ''' <summary>
        ''' An id of 0 is not written; on receipt, a missing element leaves the field at 0.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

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

#End Region

    End Class

    ''' <summary>
    ''' KnownType registers AgencyCommission so the items of AgencyCommissions can be written and
    ''' read.
    ''' </summary>
    <DataContract(), _
     KnownType(GetType(AgencyCommission))> _
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"

        <DataMember(Name:="AgencyCommissions", EmitDefaultValue:=False)> _
        Private m_AgencyCommissions As InsCollection(Of AgencyCommission)

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

        ''' <summary>
        ''' No collection is created by default, so the getter returns Nothing until one is set or
        ''' deserialized.
        ''' </summary>
        Public Property AgencyCommissions() As InsCollection(Of AgencyCommission)
            Get
                Return m_AgencyCommissions
            End Get
            Set(ByVal value As InsCollection(Of AgencyCommission))
                m_AgencyCommissions = value
            End Set
        End Property

#End Region

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' The serializer calls this before writing, the next hook right after writing, and the
        ''' last one after all members have been read.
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

#End Region

    End Class

    ''' <summary>
    ''' WrapperName fixes the element that wraps the body, and both ends must use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgencyCommission.Request")> _
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyCommission.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
