' Defines the WCF messages for loading agency setup. RequestData adds no members to
' RequestDataBase, and ResponseData returns a collection of AgencySetup records. Request and
' Response wrap the two data classes through the generic base classes under the "LoadAgencySetup"
' wrapper names.
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Adm = Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAgencySetup

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
        End Sub

#Region " Properties "

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(Adm.AgencySetup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' The private field is the serialized member, so clients depend on the wire name
        ''' "AgencySetup" and not on the property name. With EmitDefaultValue off, a Nothing
        ''' collection is left out of the message. The data contract serializer skips field
        ''' initializers when deserializing, so a receiver then reads Nothing rather than an empty
        ''' collection.
        ''' </summary>
        <DataMember(Name:="AgencySetup", EmitDefaultValue:=False)>
        Private m_AgencySetup As New InsCollection(Of Adm.AgencySetup)
        Public Property AgencySetup() As InsCollection(Of Adm.AgencySetup)
            Get
                Return m_AgencySetup
            End Get

            Set(ByVal value As InsCollection(Of Adm.AgencySetup))
                m_AgencySetup = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The wrapper names set the element names of the SOAP body, so a change here breaks existing
    ''' clients.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgencySetup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="LoadAgencySetup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
