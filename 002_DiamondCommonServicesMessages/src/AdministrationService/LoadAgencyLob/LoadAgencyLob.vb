' Defines messages that send an agency id and return a collection of AgencyLob objects, with
' serialization callback hooks on the response payload.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgencyLob
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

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

    End Class

    ''' <summary>
    ''' KnownType registers AgencyLob with the serializer so that collection items of that type can
    ''' be resolved when read.
    ''' </summary>
    <DataContract(), KnownType(GetType(AgencyLob))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is omitted. An empty collection is not a default value and is still
        ''' written as an empty element.
        ''' </summary>
        <DataMember(Name:="AgencyLobs", EmitDefaultValue:=False)>
        Private m_AgencyLobs As InsCollection(Of AgencyLob)

        Public Property AgencyLobs() As InsCollection(Of AgencyLob)
            Get
                Return m_AgencyLobs
            End Get
            Set(ByVal value As InsCollection(Of AgencyLob))
                m_AgencyLobs = value
            End Set
        End Property


#Region "Serialization"

        ''' <summary>
        ''' The serializer calls these three hooks before writing, after writing and after reading
        ''' the object. Each body is empty, so they change nothing in the payload.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class

    <MessageContract(WrapperName:="LoadAgencyLob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyLob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
