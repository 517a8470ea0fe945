' Defines the request data for saving an agency's queues: an agency id plus a collection of
' AgencyQueue entries, with AgencyQueue registered as a known type for that collection.
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace AdministrationService.SaveAgencyQueues

    <DataContract(), KnownType(GetType(AgencyQueue))> _
        Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' An AgencyID of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyID", EmitDefaultValue:=False)> _
    Private m_AgencyID As Integer
        Public Property AgencyID() As Integer
            Get
                Return m_AgencyID
            End Get
            Set(ByVal value As Integer)
                m_AgencyID = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing collection is omitted and read back as Nothing, while an empty collection is
        ''' sent as an empty element. The property does not create one on demand.
        ''' </summary>
        <DataMember(Name:="AgencyQueue", EmitDefaultValue:=False)> _
    Private m_AgencyQueue As InsCollection(Of AgencyQueue)
        Public Property AgencyQueue() As InsCollection(Of AgencyQueue)
            Get
                Return m_AgencyQueue
            End Get
            Set(ByVal value As InsCollection(Of AgencyQueue))
                m_AgencyQueue = value
            End Set
        End Property

        ''' <summary>
        ''' The three serializer hooks have empty bodies, so they change nothing before or after
        ''' writing or after reading.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
End Namespace
