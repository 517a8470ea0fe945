' Requests the limits defined for one coverage code version, qualified by a connection ID, and
' returns them as a collection of CoverageCodeVersionLimits. The response registers that element
' type as a known type. Its serialization callbacks have empty bodies, so the collection passes
' through the serializer unchanged. The Request and Response message classes bind the two payloads
' to the shared generic bases under wrapper names taken from the operation name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.GetCoverageCodeLimits
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Sent as CoverageCodeVersionID and omitted when 0; the receiver then reads 0.
        ''' </summary>
        <DataMember(Name:="CoverageCodeVersionID", EmitDefaultValue:=False)>
        Private m_CoverageCodeVersionID As Integer

        ''' <summary>
        ''' Also dropped when 0, so a caller passing 0 on purpose gets the same message as one that
        ''' never set the connection ID.
        ''' </summary>
        <DataMember(Name:="ConnectionID", EmitDefaultValue:=False)>
        Private m_ConnectionID As Integer

        Public Property CoverageCodeVersionID() As Integer
            Get
                Return m_CoverageCodeVersionID
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeVersionID = value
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
    <KnownType(GetType(CoverageCodeVersionLimits))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is not emitted and deserializes as Nothing, not as an empty
        ''' collection. An empty collection is still written, because only Nothing is the default.
        ''' </summary>
        <DataMember(Name:="CoverageCodeVersionLimits", EmitDefaultValue:=False)>
        Private m_CoverageCodeVersionLimits As InsCollection(Of CoverageCodeVersionLimits)

        Public Property CoverageCodeVersionLimits() As InsCollection(Of CoverageCodeVersionLimits)
            Get
                Return m_CoverageCodeVersionLimits
            End Get
            Set(ByVal value As InsCollection(Of CoverageCodeVersionLimits))
                m_CoverageCodeVersionLimits = value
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
    ''' The wrapper name must match what the service contract and its clients expect for this
    ''' operation.
    ''' </summary>
    <MessageContract(WrapperName:="GetCoverageCodeLimits.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetCoverageCodeLimits.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
