' Returns the sub-exposures found as a data-contract collection that is created on first read.
' KnownType registers ClaimSubExposure with the serializer so items of that type can be read back
' into the collection.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Diagnostics

Namespace ClaimsService.LoadSubExposureList

    <DataContractAttribute()> _
    <KnownType(GetType(Diamond.Common.Objects.Claims.ClaimSubExposure))> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Only a Nothing field is skipped as the default; an empty collection is still written as
        ''' an empty element.
        ''' </summary>
        <DataMemberAttribute(Name:="SubExposures", EmitDefaultValue:=False)> _
        Private m_SubExposures As InsCollection(Of Diamond.Common.Objects.Claims.ClaimSubExposure)

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Creating the collection on first read means callers never get Nothing, even on an
        ''' instance read from a reply that left SubExposures out.
        ''' </summary>
        Public ReadOnly Property SubExposures() As InsCollection(Of Diamond.Common.Objects.Claims.ClaimSubExposure)
            Get
                If m_SubExposures Is Nothing Then m_SubExposures = New InsCollection(Of Diamond.Common.Objects.Claims.ClaimSubExposure)
                Return m_SubExposures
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
