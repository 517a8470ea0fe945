' Requests other-default options for a version ID, optionally narrowed by a stored procedure name,
' and returns a collection of CoveragePlanOtherDefaultOptions. The request keeps
' StoredProcedureName non-Nothing around serialization: blank names are dropped from the wire,
' restored as String.Empty after writing, and filled in as String.Empty after reading. The
' response declares empty callbacks and passes its collection through unchanged. Both payloads are
' bound into the generic message bases under GetOtherDefaultsOptions wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.GetOtherDefaultsOptions
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Omitted from the message when 0.
        ''' </summary>
        <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
        Private m_VersionID As Integer
        ''' <summary>
        ''' ISCO 10.0
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="StoredProcedureName", EmitDefaultValue:=False)>
        Private m_StoredProcedureName As String = String.Empty
        ''' <summary>
        ''' Sent under the wire name VersionID from the field's DataMember attribute.
        ''' </summary>
        Public Property VersionID() As Integer
            Get
                Return m_VersionID
            End Get
            Set(ByVal value As Integer)
                m_VersionID = value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts Nothing. After a serialization round trip it comes back as
        ''' String.Empty through the callbacks below.
        ''' </summary>
        Public Property StoredProcedureName() As String
            Get
                Return m_StoredProcedureName
            End Get
            Set(ByVal value As String)
                m_StoredProcedureName = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, a Nothing, empty or whitespace name is set to Nothing so that the member
        ''' is left out; for example, a name of " " is not sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_StoredProcedureName) Then m_StoredProcedureName = Nothing
        End Sub

        ''' <summary>
        ''' After writing, this sets String.Empty back so the sending object keeps a non-Nothing
        ''' value. Original whitespace such as " " is not restored and becomes "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_StoredProcedureName Is Nothing Then m_StoredProcedureName = String.Empty
        End Sub

        ''' <summary>
        ''' The serializer does not run the String.Empty initializer when creating the object, so a
        ''' missing name would stay Nothing. This resets it to String.Empty, matching a newly
        ''' constructed object.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_StoredProcedureName Is Nothing Then m_StoredProcedureName = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(CoveragePlanOtherDefaultOptions))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' The known type on the class lets items of this type be read and written. Nothing is
        ''' omitted and deserializes as Nothing.
        ''' </summary>
        <DataMember(Name:="CoveragePlanOtherDefaultOptions", EmitDefaultValue:=False)>
        Private m_CoveragePlanOtherDefaultOptions As InsCollection(Of CoveragePlanOtherDefaultOptions)

        Public Property CoveragePlanOtherDefaultOptions() As InsCollection(Of CoveragePlanOtherDefaultOptions)
            Get
                Return m_CoveragePlanOtherDefaultOptions
            End Get
            Set(ByVal value As InsCollection(Of CoveragePlanOtherDefaultOptions))
                m_CoveragePlanOtherDefaultOptions = value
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

    <MessageContract(WrapperName:="GetOtherDefaultsOptions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetOtherDefaultsOptions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
