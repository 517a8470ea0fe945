' Carries agency, agency producer, policy and policy image ids plus NoLicense and
' MultiStateLicense flags as a plain serializable object. Unlike the other classes here, it has no
' table or column attributes. Each setter stores through the inherited SetFieldValue with the
' property name, and no member builds anything from these values.
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ProducerLicenseEmailTemplate
    Inherits InsObject

#Region "Fields"

    ''' <summary>
    ''' These fields have DataMember attributes only, so they take part in data contract
    ''' serialization but carry no DataField column names.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    Protected m_AgencyId As Integer
    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
    Protected m_AgencyProducerId As Integer
    Public Property AgencyProducerId() As Integer
        Get
            Return m_AgencyProducerId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_AgencyProducerId, value, "AgencyProducerId", True)
        End Set
    End Property

    ''' <summary>
    ''' NoLicense and MultiStateLicense are independent Booleans; nothing here stops both from being
    ''' True, and a False value is not emitted when serialized.
    ''' </summary>
    <DataMember(Name:="NoLicense", EmitDefaultValue:=False)>
    Protected m_NoLicense As Boolean
    Public Property NoLicense() As Boolean
        Get
            Return m_NoLicense
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(m_NoLicense, value, "NoLicense", True)
        End Set
    End Property

    <DataMember(Name:="MultiStateLicense", EmitDefaultValue:=False)>
    Protected m_MultiStateLicense As Boolean
    Public Property MultiStateLicense() As Boolean
        Get
            Return m_MultiStateLicense
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(m_MultiStateLicense, value, "MultiStateLicense", True)
        End Set
    End Property

    ''' <summary>
    ''' PolicyId and PolicyImageNum are separate Integers, with no check that they belong together.
    ''' A value of 0 for either is omitted from serialized data.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Protected m_PolicyId As Integer
    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_PolicyId, value, "PolicyId", True)
        End Set
    End Property

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Protected m_PolicyImageNum As Integer
    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
        End Set
    End Property

#End Region

    Sub New()

    End Sub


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
