' Defines the WCF request and response for updating and producing RCPOS imports. The request
' carries a policy image, collections of imported RCPOS drivers and vehicles, a package part
' number and a SaveRemarksOnly flag. The response returns policy Driver and Vehicle collections.
' KnownType attributes on each data class register the item types with the serializer so the
' collection contents can be resolved. Request and Response bind the data classes under the
' UpdateAndProduceRCPOSImports wrapper names.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.Policy

Namespace ThirdPartyService.UpdateAndProduceRCPOSImports

    ''' <exclude />
    <DataContract()> _
    <KnownType(GetType(RCPOSImportedVehicle))> _
    <KnownType(GetType(RCPOSImportedDriver))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' PolicyImage is not created lazily, so it is Nothing whenever the sender omits it.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Diamond.Common.Objects.Policy.Image
        ''' <summary>
        ''' Both imported collections are created on first Get when they are missing, so the
        ''' properties never return Nothing even after deserializing a message without them.
        ''' </summary>
        <DataMember(Name:="ImportedDrivers", EmitDefaultValue:=False)> Private m_ImportedDrivers As InsCollection(Of Diamond.Common.Objects.ThirdParty.RCPOSImportedDriver)
        <DataMember(Name:="ImportedVehicles", EmitDefaultValue:=False)> Private m_ImportedVehicles As InsCollection(Of Diamond.Common.Objects.ThirdParty.RCPOSImportedVehicle)
        ''' <summary>
        ''' A PackagePartNum of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Private m_PackagePartNum As Integer
        ''' <summary>
        ''' False is the default and is omitted, so only a True SaveRemarksOnly appears in the
        ''' message.
        ''' </summary>
        <DataMember(Name:="SaveRemarksOnly", EmitDefaultValue:=False)> Private m_SaveRemarksOnly As Boolean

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
        Public Property ImportedDrivers() As InsCollection(Of RCPOSImportedDriver)
            Get
                ' An empty collection is created and kept when the field is Nothing, whether the
                ' member was absent from the message or Nothing was set; the kept collection is
                ' then written on any later serialization.
                If (m_ImportedDrivers Is Nothing) Then
                    m_ImportedDrivers = New InsCollection(Of Diamond.Common.Objects.ThirdParty.RCPOSImportedDriver)
                End If
                Return m_ImportedDrivers
            End Get
            Set(ByVal value As InsCollection(Of RCPOSImportedDriver))
                m_ImportedDrivers = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property ImportedVehicles() As InsCollection(Of RCPOSImportedVehicle)
            Get
                ' Same lazy creation as ImportedDrivers.
                If (m_ImportedVehicles Is Nothing) Then
                    m_ImportedVehicles = New InsCollection(Of Diamond.Common.Objects.ThirdParty.RCPOSImportedVehicle)
                End If
                Return m_ImportedVehicles
            End Get
            Set(ByVal value As InsCollection(Of RCPOSImportedVehicle))
                m_ImportedVehicles = value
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
        Public Property SaveRemarksOnly() As Boolean
            Get
                Return m_SaveRemarksOnly
            End Get
            Set(ByVal value As Boolean)
                m_SaveRemarksOnly = value
            End Set
        End Property

    End Class

    ''' <exclude/>
    <DataContract()> _
    <KnownType(GetType(Vehicle))> _
    <KnownType(GetType(Driver))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Drivers", EmitDefaultValue:=False)> Private m_Drivers As InsCollection(Of Diamond.Common.Objects.Policy.Driver)
        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)> Private m_Vehicles As InsCollection(Of Diamond.Common.Objects.Policy.Vehicle)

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
        Public Property Drivers() As InsCollection(Of Diamond.Common.Objects.Policy.Driver)
            Get
                ' Unlike the request's imported collections, the response collections are not
                ' created on read, so Drivers is Nothing when the service did not fill it and
                ' callers must check.
                Return m_Drivers
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Driver))
                m_Drivers = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property Vehicles() As InsCollection(Of Diamond.Common.Objects.Policy.Vehicle)
            Get
                ' Vehicles has the same Nothing-when-absent behaviour as Drivers.
                Return m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Vehicle))
                m_Vehicles = value
            End Set
        End Property

    End Class

    ''' <exclude/>
    <MessageContract(WrapperName:="UpdateAndProduceRCPOSImports.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <exclude/>
    <MessageContract(WrapperName:="UpdateAndProduceRCPOSImports.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
