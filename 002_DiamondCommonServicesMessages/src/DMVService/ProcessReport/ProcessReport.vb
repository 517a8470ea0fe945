' Defines the request and response data for the process-report call. The request carries a
' collection of Objects.DMV.Report items, and the response declares no members of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DMVService.ProcessReport
    <DataContract(), KnownType(GetType(Objects.DMV.Report))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As Objects.InsCollection(Of Objects.DMV.Report)

        ''' <summary>
        ''' Unlike the response in LoadConfigurationList, this getter does not create a collection.
        ''' Items is Nothing until it is set or until a request carrying Items is deserialized, and
        ''' an unset list is left out of the message.
        ''' </summary>
        Public Property Items As Objects.InsCollection(Of Objects.DMV.Report)
            Get
                Return m_Items
            End Get
            Set(value As Objects.InsCollection(Of Objects.DMV.Report))
                m_Items = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

End Namespace
