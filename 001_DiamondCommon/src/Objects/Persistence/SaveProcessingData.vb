' Bundles a policy image and a validation object for a save, along with optional vehicle, location
' and RV/watercraft lists. It exposes several values taken from the image through
' ISaveProcessingData. All four constructors funnel into the one that takes a ReadOnlyImage, a
' version id and a package part number, and that one hands everything to the base constructor. The
' interface properties have no storage of their own; each reads the inherited Image on every call.
Imports System.Runtime.Serialization

Namespace Objects.Persistence
    ''' <summary>
    ''' Data used when saving a policy.
    ''' </summary>
    ''' <remarks>
    ''' Inherits from the LoadProcessingData object which notably contains the policy
    ''' image and the validation object that will be used when saving.
    ''' </remarks>
    <Serializable()> _
    <KnownType(GetType(DiamondValidation))> _
    <KnownType(GetType(ValidationItem))> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class SaveProcessingData
        Inherits LoadProcessingData
        Implements Interfaces.ISaveProcessingData

#Region "Constructors"

        ''' <summary>
        ''' Wraps the Image in a new ReadOnlyImage, takes the version from image.VersionId, and
        ''' passes -1 as packagePartNum. The image must not be Nothing, because VersionId is read
        ''' from it.
        ''' </summary>
        Public Sub New(ByVal image As Policy.Image, ByVal diamondValidation As DiamondValidation)
            Me.New(New Policy.ReadOnlyImage(image), image.VersionId, -1, diamondValidation)
        End Sub

        ''' <summary>
        ''' Same wrapping as above, but the caller supplies the version id and part number instead
        ''' of the defaults.
        ''' </summary>
        Public Sub New(ByVal image As Policy.Image, ByVal versionId As Int32, ByVal packagePartNum As Int32, ByVal diamondValidation As DiamondValidation)
            Me.New(New Policy.ReadOnlyImage(image), versionId, packagePartNum, diamondValidation)
        End Sub

        ''' <summary>
        ''' For an image that is already a ReadOnlyImage, reads VersionId from it and passes -1 as
        ''' the part number; a Nothing image fails on that read.
        ''' </summary>
        Public Sub New(ByVal image As Policy.ReadOnlyImage, ByVal diamondValidation As DiamondValidation)
            Me.New(image, image.VersionId, -1, diamondValidation)
        End Sub

        ''' <summary>
        ''' Every other constructor ends here, and this is the only one that calls the base
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal image As Policy.ReadOnlyImage, ByVal versionId As Int32, ByVal packagePartNum As Int32, ByVal diamondValidation As DiamondValidation)
            MyBase.New(image, versionId, packagePartNum, diamondValidation)
        End Sub

#End Region

#Region "Public Properties"

#Region "Property : Vehicles"

        ''' <summary>
        ''' There is no lazy creation: the list is Nothing until a caller assigns one, so readers
        ''' must check for Nothing. The same holds for Locations and RVWatercraft.
        ''' </summary>
        Public Property Vehicles() As InsCollection(Of Policy.Vehicle)
            Get
                Return m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of Policy.Vehicle))
                m_Vehicles = value
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue:=False a Nothing list is omitted from the output, while an
        ''' assigned list is written even when empty.
        ''' </summary>
        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)> _
        Private m_Vehicles As InsCollection(Of Policy.Vehicle)

#End Region

#Region "Property : Locations"

        Public Property Locations() As InsCollection(Of Policy.Location)
            Get
                Return m_Locations
            End Get
            Set(ByVal value As InsCollection(Of Policy.Location))
                m_Locations = value
            End Set
        End Property

        <DataMember(Name:="Locations", EmitDefaultValue:=False)> _
        Private m_Locations As InsCollection(Of Policy.Location)

#End Region

#Region "Property : RVWatercraft"

        Public Property RVWatercraft() As InsCollection(Of Policy.RvWatercraft)
            Get
                Return m_RVWatercraft
            End Get
            Set(ByVal value As InsCollection(Of Policy.RvWatercraft))
                m_RVWatercraft = value
            End Set
        End Property

        <DataMember(Name:="RVWatercraft", EmitDefaultValue:=False)> _
        Private m_RVWatercraft As InsCollection(Of Policy.RvWatercraft)

#End Region

#Region "Property : TransactionTypeId"

        ''' <summary>
        ''' Forwarded to Image on each read, so it reflects what Image returns at that moment rather
        ''' than a value captured at construction; the properties below work the same way.
        ''' </summary>
        Public ReadOnly Property TransactionTypeId() As Int32 Implements Interfaces.ISaveProcessingData.TransactionTypeId
            Get
                Return Image.TransactionTypeId
            End Get
        End Property

#End Region

#Region "Property : RenewalVersion"

        Public ReadOnly Property RenewalVersion() As Int32 Implements Interfaces.ISaveProcessingData.RenewalVersion
            Get
                Return Image.RenewalVersion
            End Get
        End Property

#End Region

#Region "Property : ClientId"

        Public ReadOnly Property ClientId() As Int32 Implements Interfaces.ISaveProcessingData.ClientId
            Get
                ' Walks Image.Policy.Client.ClientId.Id, so a Nothing object anywhere along that
                ' chain makes the read throw instead of returning a value.
                Return Image.Policy.Client.ClientId.Id
            End Get
        End Property

#End Region

#Region "Property : TransactionEffectiveDate"

        Public ReadOnly Property TransactionEffectiveDate() As InsDateTime Implements Interfaces.ISaveProcessingData.TransactionEffectiveDate
            Get
                Return Image.TransactionEffectiveDate
            End Get
        End Property

#End Region

#Region "Property : InitialReapplyImageNum"

        Public ReadOnly Property InitialReapplyImageNum() As Int32 Implements Interfaces.ISaveProcessingData.InitialReapplyImageNum
            Get
                Return Image.InitialReapplyImageNum
            End Get
        End Property

#End Region

#End Region

#Region "Friend Methods"

#Region "Serialization Methods"

#Region "Method:  OnSerializingMethod"
        ''' <summary>
        ''' The three hooks are empty, so the lists and the image get no normalization at this level
        ''' and a Nothing list is simply omitted.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
#End Region

#Region "Method:  OnSerializedMethod"
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

#Region "Method:  OnDeserializedMethod"
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

#End Region

#End Region

    End Class
End Namespace
