' Sends a policy id, image number and name-address source value, and returns a collection of
' addresses. The enum and Address are registered as known types on the data contracts, and Request
' and Response carry those bodies through RequestBase and ResponseBase. The response getter
' creates an empty collection on first read. Callers can therefore add to or loop over Addresses
' without a null check.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.GetAddress

    <DataContract(), KnownType(GetType(Enums.NameAddressSource))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
      Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
           Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property


        ''' <summary>
        ''' An enum value whose underlying number is 0 is not written, and the receiver reads 0.
        ''' </summary>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
           Private m_NameAddressSourceId As Enums.NameAddressSource
        Public Property NameAddressSourceId As Enums.NameAddressSource
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal Value As Enums.NameAddressSource)
                m_NameAddressSourceId = Value
            End Set
        End Property
    End Class

    <DataContract(), KnownType(GetType(Objects.Address))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' EmitDefaultValue False drops only a Nothing collection. Once the getter has created an
        ''' empty collection, that empty collection is still written.
        ''' </summary>
        <DataMember(Name:="Addresses", EmitDefaultValue:=False)> _
           Private m_Addresses As Objects.InsCollection(Of Objects.Address)
        Public Property Addresses As Objects.InsCollection(Of Objects.Address)
            Get
                ' The new collection is stored in the field, so later reads return the same
                ' instance and items added to it are serialized.
                If (m_Addresses Is Nothing) Then
                    m_Addresses = New Objects.InsCollection(Of Objects.Address)
                End If
                Return m_Addresses
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Objects.Address))
                m_Addresses = Value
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

    <MessageContract(WrapperName:="GetAddress.Request")> _
      Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetAddress.Response")> _
      Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
