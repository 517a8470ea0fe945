' Messages for a call whose request adds no fields to RequestDataBase and whose response returns a
' collection of VersionSetup objects. The KnownType attribute lets the data contract serializer
' recognise VersionSetup items when it reads the collection.
Namespace ClaimsService.InitializeInitialReserveSetup
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Administration.VersionSetup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Starts as an empty collection, so a newly built response never returns Nothing. The data
        ''' contract serializer does not run field initializers when it deserializes, though, so if
        ''' the element was absent the receiver gets Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VersionSetup", EmitDefaultValue:=False)>
        Private m_versionsetup As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup) = New Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup)

        Public Property VersionSetup() As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup)
            Get
                Return (m_versionsetup)
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Administration.VersionSetup))
                m_versionsetup = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="InitializeInitialReserveSetup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="InitializeInitialReserveSetup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
