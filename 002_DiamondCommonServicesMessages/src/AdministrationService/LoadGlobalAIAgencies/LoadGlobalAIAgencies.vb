' Declares the message pair whose request has no parameters of its own and whose response returns
' an InsCollection of AgencySetup in AllAgenciesRecords. Both are carried by the Request and
' Response message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadGlobalAIAgencies

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        '============================================================================
        ' Constructors
        '============================================================================
        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DataContract()> _
     <KnownType(GetType(Diamond.Common.Objects.Administration.AgencySetup))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        '############################################################################
        ' Properties
        '############################################################################
        <DataMember(Name:="AllAgenciesRecords", EmitDefaultValue:=False)> _
        Private m_AllAgenciesRecords As InsCollection(Of Diamond.Common.Objects.Administration.AgencySetup)

        ''' <summary>
        ''' Set replaces the collection the constructor created. Assigning Nothing causes the member
        ''' to be dropped from the message.
        ''' </summary>
        Public Property AllAgenciesRecords() As InsCollection(Of Diamond.Common.Objects.Administration.AgencySetup)
            Get
                Return m_AllAgenciesRecords
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Administration.AgencySetup))
                m_AllAgenciesRecords = value
            End Set
        End Property

        Public Sub New()
            ' Gives a locally built response an empty collection to fill. The data contract
            ' serializer does not call this constructor on a received message, so a response that
            ' omitted the member comes back with Nothing.
            m_AllAgenciesRecords = New InsCollection(Of AgencySetup)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadGlobalAIAgencies.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The wrapper name, not the class name, identifies this body on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="LoadGlobalAIAgencies.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
