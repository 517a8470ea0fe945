' Defines the WCF request and response for updating and producing SAQ imports. The request carries
' a policy image, imported SAQ drivers, vehicles and policy, a package part number, a
' TransmissionType value and a UsePolicyImportForCoverages flag. The response returns the policy
' image, policy Driver and Vehicle collections and an OperationSuccessful flag. Unlike the RCPOS
' message, none of the getters here create empty collections, so every reference member is Nothing
' when the sender left it out. KnownType attributes register the imported and policy item types,
' and Request and Response bind the data classes under the UpdateAndProduceSAQImports wrapper
' names.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint

Namespace ThirdPartyService.UpdateAndProduceSAQImports

    ''' <exclude />
    <DataContract()> _
    <KnownType(GetType(SAQImportedVehicle))> _
    <KnownType(GetType(SAQImportedDriver))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All reference members of this class are Nothing when absent from the message, because no
        ''' getter here creates a default.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Diamond.Common.Objects.Policy.Image
        ''' <summary>
        ''' ImportedDrivers is Nothing unless the sender set it; an empty collection is still
        ''' non-null and is written.
        ''' </summary>
        <DataMember(Name:="ImportedDrivers", EmitDefaultValue:=False)> Private m_ImportedDrivers As InsCollection(Of SAQImportedDriver)
        <DataMember(Name:="ImportedVehicles", EmitDefaultValue:=False)> Private m_ImportedVehicles As InsCollection(Of SAQImportedVehicle)
        ''' <summary>
        ''' A PackagePartNum of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Private m_PackagePartNum As Integer

        ''' <summary>
        ''' This field alone is Protected, so derived classes can reach it directly; it is still
        ''' serialized under the name ImportedPolicy.
        ''' </summary>
        <DataMember(Name:="ImportedPolicy", EmitDefaultValue:=False)> Protected m_ImportedPolicy As SAQImportedPolicy
        ''' <summary>
        ''' The enum member with underlying value 0, if one is defined, is the default and is left
        ''' out of the message, and a receiver reads it back as 0.
        ''' </summary>
        <DataMember(Name:="TransmissionTypeId", EmitDefaultValue:=False)> Private m_TransmissionTypeId As TransmissionType
        ''' <summary>
        ''' False is omitted, so only a True UsePolicyImportForCoverages appears in the message.
        ''' </summary>
        <DataMember(Name:="UsePolicyImportForCoverages", EmitDefaultValue:=False)> Private m_UsePolicyImportForCoverages As Boolean


        '---------------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------	
        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property ImportedDrivers() As InsCollection(Of SAQImportedDriver)
            Get
                ' Returns the field as it stands, without lazy creation, so callers must test for
                ' Nothing before iterating.
                Return m_ImportedDrivers
            End Get
            Set(ByVal value As InsCollection(Of SAQImportedDriver))
                m_ImportedDrivers = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property ImportedVehicles() As InsCollection(Of SAQImportedVehicle)
            Get
                ' Same Nothing-when-unset behaviour as ImportedDrivers.
                Return m_ImportedVehicles
            End Get
            Set(ByVal value As InsCollection(Of SAQImportedVehicle))
                m_ImportedVehicles = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property ImportedPolicy() As SAQImportedPolicy
            Get
                ' The property gives public access to the Protected field; both paths read and
                ' write the same object.
                Return m_ImportedPolicy
            End Get
            Set(ByVal value As SAQImportedPolicy)
                m_ImportedPolicy = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                m_PackagePartNum = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property TransmissionTypeId() As TransmissionType
            Get
                ' The property name ends in Id but holds the enum itself, and the wire name
                ' TransmissionTypeId matches the property name.
                Return m_TransmissionTypeId
            End Get
            Set(ByVal value As TransmissionType)
                m_TransmissionTypeId = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property UsePolicyImportForCoverages() As Boolean
            Get
                Return m_UsePolicyImportForCoverages
            End Get
            Set(ByVal value As Boolean)
                m_UsePolicyImportForCoverages = value
            End Set
        End Property

    End Class

    ''' <exclude/>
    <DataContract()> _
    <KnownType(GetType(Vehicle))> _
    <KnownType(GetType(Driver))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing when the service returns no policy image, since no getter in this class creates
        ''' one.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Diamond.Common.Objects.Policy.Image
        ''' <summary>
        ''' The response Drivers and Vehicles collections follow the same rule: Nothing when absent,
        ''' and written only when non-null.
        ''' </summary>
        <DataMember(Name:="Drivers", EmitDefaultValue:=False)> Private m_Drivers As InsCollection(Of Diamond.Common.Objects.Policy.Driver)
        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)> Private m_Vehicles As InsCollection(Of Diamond.Common.Objects.Policy.Vehicle)
        ''' <summary>
        ''' False is omitted from the message, so a failed operation and a response where the flag
        ''' was never set both read as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean

        '---------------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------	
        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property Drivers() As InsCollection(Of Diamond.Common.Objects.Policy.Driver)
            Get
                ' Returns the field as it stands, with no lazy creation, so a caller may get
                ' Nothing.
                Return m_Drivers
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Driver))
                m_Drivers = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property Vehicles() As InsCollection(Of Diamond.Common.Objects.Policy.Vehicle)
            Get
                Return m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Vehicle))
                m_Vehicles = value
            End Set
        End Property

        '----------------------------------------------------------------------------
        Public Property OperationSuccessful() As Boolean
            Get
                ' Callers should treat only True as a confirmed success, since an absent member
                ' also reads as False.
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    ''' <exclude/>
    <MessageContract(WrapperName:="UpdateAndProduceSAQImports.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <exclude/>
    <MessageContract(WrapperName:="UpdateAndProduceSAQImports.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
