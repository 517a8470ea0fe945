' Messages for loading the data used by SyncDiamondToComposerLoadData. The request has no members
' beyond RequestDataBase. The response returns three collections: agencies, agency producers and
' user records.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService
Namespace SyncDiamondToComposerLoadData

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Users))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Unlike the other two collections, this field has no initializer. Agency is therefore
        ''' Nothing until the service assigns it, and while Nothing it is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Agency", EmitDefaultValue:=False)>
        Private m_Agency As InsCollection(Of Agency)

        Public Property Agency As InsCollection(Of Agency)
            Get
                Return m_Agency
            End Get
            Set(value As InsCollection(Of Agency))
                m_Agency = value
            End Set
        End Property

        ''' <summary>
        ''' Initialized empty when built in code, so an empty producer list is still sent as an
        ''' empty element. Deserialization skips the initializer, so a missing element leaves
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyProducers", EmitDefaultValue:=False)>
        Private m_AgencyProducers As New InsCollection(Of AgencyProducer)

        Public Property AgencyProducers As InsCollection(Of AgencyProducer)
            Get
                Return m_AgencyProducers
            End Get
            Set(value As InsCollection(Of AgencyProducer))
                m_AgencyProducers = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same pattern as AgencyProducers: a response created in code starts with an
        ''' empty users collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AllUsersRecords", EmitDefaultValue:=False)>
        Private m_AllUsersRecords As New InsCollection(Of Users)

        Public Property AllUsersRecords As InsCollection(Of Users)
            Get
                Return m_AllUsersRecords
            End Get
            Set(value As InsCollection(Of Users))
                m_AllUsersRecords = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SyncDiamondToComposerLoadData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SyncDiamondToComposerLoadData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
