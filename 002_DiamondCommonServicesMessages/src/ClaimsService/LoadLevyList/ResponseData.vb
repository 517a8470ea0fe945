' Returns levies as an InsCollection of Levy, with Levy registered as a known type. The three
' serializer hooks have empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadLevyList

    <DataContract(), KnownType(GetType(Objects.Claims.Payee.Levy))> Public Class ResponseData
        Inherits ResponseDataBase
#Region "Constructors"
        Public Sub New()

        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="Levies", EmitDefaultValue:=False)> Dim m_Levies As Objects.InsCollection(Of Objects.Claims.Payee.Levy)
        Public Property Levies As Objects.InsCollection(Of Objects.Claims.Payee.Levy)
            Get
                ' Creates an empty collection when the field is Nothing, so the getter does not
                ' return Nothing even after deserializing a message without Levies or after the
                ' setter is given Nothing; callers can loop or add without a check.
                If m_Levies Is Nothing Then m_Levies = New Objects.InsCollection(Of Objects.Claims.Payee.Levy)()
                Return m_Levies
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Objects.Claims.Payee.Levy))
                m_Levies = Value
            End Set
        End Property

#End Region

#Region "Hooks"
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)


        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class
End Namespace
