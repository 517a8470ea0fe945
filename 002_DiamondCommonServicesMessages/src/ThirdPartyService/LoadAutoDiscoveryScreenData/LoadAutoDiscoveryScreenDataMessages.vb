' Contracts for loading auto-discovery screen data. The request names a policy by id, and the
' response returns imported driver and vehicle collections along with the highest imported driver
' and vehicle numbers. The response constructor fills both collections, so code that builds a
' response can add items at once.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.LoadAutoDiscoveryScreenData

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        Public Property PolicyId As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Int32)
                Me.m_PolicyId = value
            End Set
        End Property


    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The setter accepts Nothing, which replaces the collection created by the constructor.
        ''' </summary>
        <DataMember(Name:="ImportedDrivers", EmitDefaultValue:=False)>
        Private m_ImportedDrivers As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedDriver)
        Public Property ImportedDrivers As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedDriver)
            Get
                Return Me.m_ImportedDrivers
            End Get
            Set(ByVal value As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedDriver))
                Me.m_ImportedDrivers = value
            End Set
        End Property

        ''' <summary>
        ''' A MaxImportedDriverNumber or MaxImportedVehicleNumber of 0 is not written to the message
        ''' and reads back as 0.
        ''' </summary>
        <DataMember(Name:="MaxImportedDriverNumber", EmitDefaultValue:=False)>
        Private m_MaxImportedDriverNumber As Integer
        Public Property MaxImportedDriverNumber As Integer
            Get
                Return Me.m_MaxImportedDriverNumber
            End Get
            Set(value As Integer)
                Me.m_MaxImportedDriverNumber = value
            End Set
        End Property

        <DataMember(Name:="ImportedVehicles", EmitDefaultValue:=False)>
        Private m_ImportedVehicles As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedVehicle)
        Public Property ImportedVehicles As InsCollection(
                                                          Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedVehicle
                                                          )
            Get
                Return Me.m_ImportedVehicles
            End Get
            Set(value As InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedVehicle))
                Me.m_ImportedVehicles = value
            End Set
        End Property

        <DataMember(Name:="MaxImportedVehicleNumber", EmitDefaultValue:=False)>
        Private m_MaxImportedVehicleNumber As Integer
        Public Property MaxImportedVehicleNumber As Integer
            Get
                Return Me.m_MaxImportedVehicleNumber
            End Get
            Set(value As Integer)
                Me.m_MaxImportedVehicleNumber = value
            End Set
        End Property

        ''' <summary>
        ''' The collections are created only here, not lazily in the getters. DataContractSerializer
        ''' skips constructors when deserializing, so if the sender's collection was Nothing and
        ''' therefore omitted, ImportedDrivers or ImportedVehicles reads back as Nothing. An empty
        ''' collection is still sent, because it is not a default value.
        ''' </summary>
        Public Sub New()
            Me.m_ImportedDrivers = New _
             InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedDriver)
            Me.m_ImportedVehicles = New _
             InsCollection(Of Objects.ThirdParty.AutoDiscoveryTransmissionImportedVehicle)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAutoDiscoveryScreenData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAutoDiscoveryScreenData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
