' Declares the request and response payloads for updating a policy from a collection of
' TransUnionTransmissionRVPImportedDriver items, wrapped by UpdateAndProduceRVPImports.Request and
' UpdateAndProduceRVPImports.Response message contracts. The request sends the policy image, the
' imported drivers, a package part number and a system-generated flag; the response returns a
' policy image, a driver collection and a success flag. None of the properties create their values
' on read, so collections and images can be Nothing after deserialization whenever the sender left
' them unset.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty


Namespace ThirdPartyService.UpdateAndProduceRVPImports

#Region "Request Classes"

    <DataContract()> _
    <KnownType(GetType(TransUnionTransmissionRVPImportedDriver))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Member Variables"

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
        Private m_PolicyImage As Image

        ''' <summary>
        ''' Unlike the lazily created collections in other messages here, this one stays Nothing
        ''' unless the caller assigns it, and a Nothing value is not sent.
        ''' </summary>
        <DataMember(Name:="ImportedDrivers", EmitDefaultValue:=False)> _
        Private m_ImportedDrivers As InsCollection(Of TransUnionTransmissionRVPImportedDriver)

        ''' <summary>
        ''' A zero part number is not written and reads back as 0 when absent.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Private m_PackagePartNum As Int32

        ''' <summary>
        ''' False is omitted on the wire, so an absent flag and False mean the same thing to the
        ''' receiver.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> _
        Private m_SystemGenerated As Boolean

#End Region

#Region "Constructors"
#End Region

#Region "Public Properties"

        Public Property PolicyImage As Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property ImportedDrivers As InsCollection(Of TransUnionTransmissionRVPImportedDriver)
            Get
                Return m_ImportedDrivers
            End Get
            Set(ByVal value As InsCollection(Of TransUnionTransmissionRVPImportedDriver))
                m_ImportedDrivers = value
            End Set
        End Property

        Public Property PackagePartNum As Int32
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                m_PackagePartNum = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

#End Region

#Region "Serialization"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

#End Region

#Region "Response Classes"

    ''' <summary>
    ''' Listing Vehicle and Driver as known types lets the serializer accept instances of those
    ''' types where the declared member type is a base type or Object.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Vehicle))> _
    <KnownType(GetType(Driver))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variables"

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image

        ''' <summary>
        ''' No lazy creation: callers must check Drivers for Nothing, which is what arrives when the
        ''' sender left it unset.
        ''' </summary>
        <DataMember(Name:="Drivers", EmitDefaultValue:=False)> _
        Private m_Drivers As InsCollection(Of Driver)

        ''' <summary>
        ''' An unset result is False, which EmitDefaultValue leaves out; the receiver reads the
        ''' missing element as False, so only True is written explicitly.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean

#End Region

#Region "Constructors"
#End Region

#Region "Public Properties"

        Public Property PolicyImage As Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property Drivers As InsCollection(Of Driver)
            Get
                Return m_Drivers
            End Get
            Set(ByVal value As InsCollection(Of Driver))
                m_Drivers = value
            End Set
        End Property

        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

#End Region

#Region "Serialization"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

#End Region

    <MessageContract(WrapperName:="UpdateAndProduceRVPImports.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

#Region "Public Properties"
#End Region


    End Class

    <MessageContract(WrapperName:="UpdateAndProduceRVPImports.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
