' Holds the risk addresses of a third-party request as one lazily created collection of
' AddressLocationInformation, also exposed through the Children list. The KnownType attribute lets
' the serializer read that element type. The class is Partial, so further members may be declared
' elsewhere.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Summary description for RiskAddress.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(Diamond.Common.Objects.AddressLocationInformation))> _
    Partial Public Class RiskAddress
        Inherits InsObject
        <NonSerialized()> _
        Private m_Children As Children(Of RiskAddress)

        ''' <summary>
        ''' True when the collection was never created or holds zero items. The check does not look
        ''' inside the items, so a single empty address still makes the result False.
        ''' </summary>
        Public Shadows Function IsEmpty() As Boolean
            If m_RiskAddressLocation IsNot Nothing AndAlso m_RiskAddressLocation.Count > 0 Then
                Return False
            End If
            Return True
        End Function
        <System.Runtime.Serialization.DataMember(Name:="RiskAddressLocation", EmitDefaultValue:=False)>
        Protected m_RiskAddressLocation As InsCollection(Of Diamond.Common.Objects.AddressLocationInformation)

        ''' <summary>
        ''' Unlike the single-object children in the other classes, the collection is created here
        ''' without a ResetIsChanged call. It is never Nothing once read.
        ''' </summary>
        Public Property RiskAddressLocation As InsCollection(Of Diamond.Common.Objects.AddressLocationInformation)
            Get
                If m_RiskAddressLocation Is Nothing Then
                    m_RiskAddressLocation = New InsCollection(Of Diamond.Common.Objects.AddressLocationInformation)
                End If
                Return m_RiskAddressLocation
            End Get
            Set(ByVal Value As InsCollection(Of Diamond.Common.Objects.AddressLocationInformation))
                SetFieldValue(m_RiskAddressLocation, Value, "RiskAddressLocation", False)
            End Set
        End Property
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of RiskAddress)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.AddressLocationInformation))("RiskAddressLocation", Function(x) x.RiskAddressLocation, Sub(x, y) x.RiskAddressLocation = y)
                End If

                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' These three hooks have empty bodies. The collection is written as is, and when it is
        ''' absent from the payload it stays Nothing until the getter creates it.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub


        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub


        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub


    End Class

End Namespace
