' Returns the loaded claim coverages as a data-contract collection that is created the first time
' it is read. KnownType registers ClaimCoverage with the serializer so items of that type can be
' read back into the collection.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Diagnostics

Namespace ClaimsService.LoadCoverageList

    <DataContractAttribute()> _
    <KnownType(GetType(Diamond.Common.Objects.Claims.ClaimCoverage))> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Only a Nothing field counts as the default and is skipped; an empty collection is still
        ''' written as an empty element.
        ''' </summary>
        <DataMemberAttribute(Name:="CoverageList", EmitDefaultValue:=False)> _
        Private m_CoverageList As InsCollection(Of Diamond.Common.Objects.Claims.ClaimCoverage)


        Public Sub New()
        End Sub

        ''' <summary>
        ''' Creating the collection on first read lets the service add items without a null check,
        ''' and also covers an instance read from a message that left CoverageList out, where the
        ''' field is still Nothing.
        ''' </summary>
        Public ReadOnly Property CoverageList() As InsCollection(Of Diamond.Common.Objects.Claims.ClaimCoverage)
            Get
                If m_CoverageList Is Nothing Then m_CoverageList = New InsCollection(Of Diamond.Common.Objects.Claims.ClaimCoverage)
                Return m_CoverageList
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
