' Bundles the data for one policy image: a policy id and image number, an SR2226 Driver, the
' policy Image and FilingInfo, a DiamondValidation object, and the three flags ProcessSR22,
' ProcessSR26 and ProcessSR50. The two ids and the three object properties write through the
' inherited SetFieldValue. Driver and the three flags assign their fields directly, so changes to
' those four never pass through SetFieldValue. The serialization callbacks leave every field as it
' is, so nothing is normalised before a write or after a read.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.SR2226
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.INBMV
    <Serializable()>
    Partial Public Class SR222650Information
        Inherits InsObject

        ''' <summary>
        ''' The field is tagged with the data field name policy_id. Because EmitDefaultValue is off,
        ''' a PolicyId of 0 is left out of the serialized form and reads back as 0.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        ''' <summary>
        ''' Driver has no DataField tag, unlike the two ids, so it is carried only as a serialized
        ''' member. A Nothing driver is omitted from the output.
        ''' </summary>
        <DataMember(Name:="Driver", EmitDefaultValue:=False)>
        Private m_Driver As Diamond.Common.Objects.Policy.SR2226.Driver
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Protected m_Image As Diamond.Common.Objects.Policy.Image

        <DataMember(Name:="FilingInfo", EmitDefaultValue:=False)>
        Protected m_FilingInfo As Diamond.Common.Objects.Policy.FilingInfo

        ''' <summary>
        ''' The instance is created along with the object. Deserializers that skip constructors do
        ''' not run this initializer, so if the member is absent from the stream, the field stays
        ''' Nothing after a read.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As New DiamondValidation

        <DataMember(Name:="ProcessSR22", EmitDefaultValue:=False)>
        Private m_ProcessSR22 As Boolean

        <DataMember(Name:="ProcessSR26", EmitDefaultValue:=False)>
        Private m_ProcessSR26 As Boolean

        <DataMember(Name:="ProcessSR50", EmitDefaultValue:=False)>
        Private m_ProcessSR50 As Boolean

        Public Overridable Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Overridable Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property Driver() As Diamond.Common.Objects.Policy.SR2226.Driver
            Get
                Return m_Driver
            End Get
            Set(value As Diamond.Common.Objects.Policy.SR2226.Driver)
                ' This is a direct assignment. No SetFieldValue call is made, unlike the Image,
                ' FilingInfo and DiamondValidation setters.
                m_Driver = value
            End Set
        End Property

        Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                SetFieldValue(m_Image, value, "Image", False)
            End Set
        End Property

        Public Property FilingInfo() As Diamond.Common.Objects.Policy.FilingInfo
            Get
                Return m_FilingInfo
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.FilingInfo)
                SetFieldValue(m_FilingInfo, value, "FilingInfo", False)
            End Set
        End Property

        Public Property DiamondValidation() As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(ByVal value As DiamondValidation)
                SetFieldValue(m_DiamondValidation, value, "DiamondValidation", False)
            End Set
        End Property

        ''' <summary>
        ''' Each flag defaults to False. Since False is the type default and EmitDefaultValue is
        ''' off, only flags set to True appear in the serialized output.
        ''' </summary>
        Public Property ProcessSR22 As Boolean
            Get
                Return m_ProcessSR22
            End Get
            Set(value As Boolean)
                m_ProcessSR22 = value
            End Set
        End Property

        Public Property ProcessSR26 As Boolean
            Get
                Return m_ProcessSR26
            End Get
            Set(value As Boolean)
                m_ProcessSR26 = value
            End Set
        End Property

        Public Property ProcessSR50 As Boolean
            Get
                Return m_ProcessSR50
            End Get
            Set(value As Boolean)
                m_ProcessSR50 = value
            End Set
        End Property

        ''' <summary>
        ''' These three callbacks change no fields, so a Nothing Driver, Image, FilingInfo or
        ''' DiamondValidation passes through serialization unchanged.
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
    End Class
End Namespace
