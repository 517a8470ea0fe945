' Returns the exposures found as a data-contract collection that is created on first read.
' KnownType registers ClaimExposure with the serializer so items of that type can be read back
' into the collection.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Diagnostics

Namespace ClaimsService.LoadExposureList

    <DataContractAttribute()> _
    <KnownType(GetType(Diamond.Common.Objects.Claims.ClaimExposure))> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Only a Nothing field is skipped as the default; an empty collection is still written, so
        ''' a client can tell no list from an empty list.
        ''' </summary>
        <DataMemberAttribute(Name:="Exposures", EmitDefaultValue:=False)> _
        Private m_Exposures As InsCollection(Of Diamond.Common.Objects.Claims.ClaimExposure)

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Building the collection on first read means callers never get Nothing, even after
        ''' reading a reply that left Exposures out.
        ''' </summary>
        Public ReadOnly Property Exposures() As InsCollection(Of Diamond.Common.Objects.Claims.ClaimExposure)
            Get
                If m_Exposures Is Nothing Then m_Exposures = New InsCollection(Of Diamond.Common.Objects.Claims.ClaimExposure)
                Return m_Exposures
            End Get
        End Property


        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

End Namespace
