Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces

Namespace LookupService.LookupParameters
    ''' <summary>
    ''' Message body for the LookupParameters Request
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name is LookupType, so renaming the field or property leaves the contract as it
        ''' is, but changing Name breaks existing callers. With EmitDefaultValue off, an enum value
        ''' of zero is left out of the message and the receiver reads it back as zero.
        ''' </summary>
        <DataMember(Name:="LookupType", EmitDefaultValue:=False)>
        Private m_LookupType As Enums.Lookup.Type

        ''' <summary>
        ''' LookupType property
        ''' </summary>
        ''' <value>Type of the lookup</value>
        ''' <returns></returns>
        ''' <remarks>A bit unusual, but it will work</remarks>
        Public Property LookupType() As Enums.Lookup.Type
            Get
                Return m_LookupType
            End Get
            Set(ByVal value As Enums.Lookup.Type)
                m_LookupType = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Message body for the LookupParameters response
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing Parameters object is left out of the message and arrives as Nothing, so the
        ''' receiver can get Nothing here.
        ''' </summary>
        <DataMember(Name:="Parameters", EmitDefaultValue:=False)>
        Private m_Parameters As Objects.Lookup.Advanced.Parameters

        ''' <summary>
        ''' Parameters property
        ''' </summary>
        ''' <value>Parameter object</value>
        ''' <returns></returns>
        ''' <remarks>A bit unusual, but it will work</remarks>
        Public Property Parameters() As Objects.Lookup.Advanced.Parameters
            Get
                Return m_Parameters
            End Get
            Set(ByVal value As Objects.Lookup.Advanced.Parameters)
                m_Parameters = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The Lookup service Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LookupParameters.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The LookupParameters Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LookupParameters.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace LookupService.LookupByCriteria
    ''' <summary>
    ''' Message body for the LookupByCriteria Request
    ''' </summary>
    ''' <remarks>
    ''' The CallContext header contains Lookup data.
    ''' </remarks>
    <DataContract()>
    <KnownType(GetType(Objects.Lookup.Advanced.Input))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The New initializer only runs for objects built in code. The DataContractSerializer does
        ''' not run it when reading a message. If the sender sets Parameters to Nothing, the member
        ''' is omitted and the receiver gets Nothing, not an empty collection. An empty collection
        ''' is not the default, so it is still sent and arrives empty.
        ''' </summary>
        <DataMember(Name:="Parameters", EmitDefaultValue:=False)>
        Private m_Parameters As New Objects.InsCollection(Of Objects.Lookup.Advanced.Input)

        ''' <summary>
        ''' Request Parameters
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Parameters As Objects.InsCollection(Of Objects.Lookup.Advanced.Input)
            Get
                Return m_Parameters
            End Get

            Set(ByVal value As Objects.InsCollection(Of Objects.Lookup.Advanced.Input))
                m_Parameters = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is not written. A missing ExactMatch always reads as False, so
        ''' only True travels on the wire.
        ''' </summary>
        <DataMember(Name:="ExactMatch", EmitDefaultValue:=False)>
        Private m_ExactMatch As Boolean

        ''' <summary>
        ''' Flag that specifies if the search is for an exact match of the names
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ExactMatch As Boolean
            Get
                Return Me.m_ExactMatch
            End Get

            Set(ByVal value As Boolean)
                Me.m_ExactMatch = value
            End Set
        End Property

        ''' <summary>
        ''' Declared as Object, so the serializer writes the runtime type into the message. Both
        ''' sides must know that type. A type the serializer does not know makes serialization fail
        ''' instead of arriving as a plain object.
        ''' </summary>
        <DataMember(Name:="Criteria", EmitDefaultValue:=False)>
        Private m_Criteria As Object

        ''' <summary>
        '''  Lookup criteria.  This will support any Diamond BO, but cannot be an Interface type.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Criteria As Object
            Get
                Return m_Criteria
            End Get
            Set(ByVal value As Object)
                m_Criteria = value
            End Set
        End Property


    End Class

    ''' <summary>
    ''' Message body for the LookupByCriteria Response
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Objects.Lookup.Advanced.DetailResult))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only Nothing is omitted. An empty collection is sent and arrives empty, so an empty
        ''' result list and a missing one stay distinct.
        ''' </summary>
        <DataMember(Name:="Results", EmitDefaultValue:=False)> Private m_Results As Objects.InsCollection(Of Objects.Lookup.Advanced.DetailResult)

        ''' <summary>
        ''' Results property
        ''' </summary>
        ''' <value>Results object</value>
        ''' <returns></returns>
        ''' <remarks>A bit unusual, but it will work</remarks>
        Public Property Results() As Objects.InsCollection(Of Objects.Lookup.Advanced.DetailResult)
            Get
                Return m_Results
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Lookup.Advanced.DetailResult))
                m_Results = value
            End Set
        End Property

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' The Lookup service Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LookupByCriteria.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The LookupByCriteria Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LookupByCriteria.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace LookupService.GetProducers
    ''' <summary>
    ''' Message body for the GetProducers Response
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Objects.Lookup.GetProducers))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' As with Results, a Nothing list is omitted and an empty list is sent as empty.
        ''' </summary>
        <DataMember(Name:="Producers", EmitDefaultValue:=False)> Private m_Producers As Objects.InsCollection(Of Objects.Lookup.GetProducers)

        ''' <summary>
        ''' Producers property
        ''' </summary>
        ''' <value>Producer object</value>
        ''' <returns></returns>
        ''' <remarks>A bit unusual, but it will work</remarks>
        Public Property Producers() As Objects.InsCollection(Of Objects.Lookup.GetProducers)
            Get
                Return m_Producers
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Lookup.GetProducers))
                m_Producers = value
            End Set
        End Property

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' The GetProducers service Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetProducers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The GetProducers Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetProducers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
