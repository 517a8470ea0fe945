' Requests the other-default coverage plan entries for one company-state-LOB ID and returns them
' as a collection. The request holds only that integer, and the response holds a collection of
' CoveragePlanOtherDefault registered as a known type. The response's serialization callbacks have
' empty bodies, so they change nothing. The message classes bind both payloads to the generic
' bases under GetOtherDefaults wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.GetOtherDefaults
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Left out of the message when 0; the receiver then reads 0.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobID", EmitDefaultValue:=False)>
        Private m_CompanyStateLobID As Integer

        Public Property CompanyStateLobID() As Integer
            Get
                Return m_CompanyStateLobID
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobID = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(CoveragePlanOtherDefault))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' The member name matches the element type name. A Nothing collection is omitted and
        ''' arrives as Nothing because the serializer runs no initializers.
        ''' </summary>
        <DataMember(Name:="CoveragePlanOtherDefault", EmitDefaultValue:=False)>
        Private m_CoveragePlanOtherDefault As InsCollection(Of CoveragePlanOtherDefault)

        Public Property CoveragePlanOtherDefault() As InsCollection(Of CoveragePlanOtherDefault)
            Get
                Return m_CoveragePlanOtherDefault
            End Get
            Set(ByVal value As InsCollection(Of CoveragePlanOtherDefault))
                m_CoveragePlanOtherDefault = value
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

    <MessageContract(WrapperName:="GetOtherDefaults.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The wrapper name fixes the response element name that clients expect.
    ''' </summary>
    <MessageContract(WrapperName:="GetOtherDefaults.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
