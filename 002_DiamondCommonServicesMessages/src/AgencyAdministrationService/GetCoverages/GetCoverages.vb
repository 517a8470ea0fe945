' Requests the coverage code versions for a version ID and a connection ID and returns them as a
' collection. Payloads are data contracts serialized by field under the names in DataMember. The
' response's empty callback methods leave serialization unchanged. The message classes bind the
' payloads to RequestBase and ResponseBase as type arguments under GetCoverages wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.GetCoverages
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' The wire name comes from Name, not from the field or the property. Renaming the field
        ''' keeps the contract, but changing Name breaks compatibility with the other side.
        ''' </summary>
        <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
        Private m_VersionID As Integer

        ''' <summary>
        ''' Omitted when 0, like VersionID, so 0 and unset look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="ConnectionID", EmitDefaultValue:=False)>
        Private m_ConnectionID As Integer

        Public Property VersionID() As Integer
            Get
                Return m_VersionID
            End Get
            Set(ByVal value As Integer)
                m_VersionID = value
            End Set
        End Property

        Public Property ConnectionID() As Integer
            Get
                Return m_ConnectionID
            End Get
            Set(ByVal value As Integer)
                m_ConnectionID = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(CoverageCodeVersion))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' KnownType on the class lets CoverageCodeVersion items be written and read in this
        ''' collection. Nothing is omitted and read back as Nothing, while an empty collection is
        ''' sent as an empty element.
        ''' </summary>
        <DataMember(Name:="CoverageCodeVersions", EmitDefaultValue:=False)>
        Private m_CoverageCodeVersions As InsCollection(Of CoverageCodeVersion)

        Public Property CoverageCodeVersions() As InsCollection(Of CoverageCodeVersion)
            Get
                Return m_CoverageCodeVersions
            End Get
            Set(ByVal value As InsCollection(Of CoverageCodeVersion))
                m_CoverageCodeVersions = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' The wrapper names pair this request with its response under the GetCoverages operation name.
    ''' </summary>
    <MessageContract(WrapperName:="GetCoverages.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetCoverages.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
