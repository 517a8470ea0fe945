' Returns the loaded third parties in a collection that is created on first read, so the Parties
' getter never returns Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice


Namespace ClaimsService.Load3rdParty
    <DataContract()>
    <KnownType(GetType(ThirdParty))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Local Fields"
        ''' <summary>
        ''' Serialized under the element name ThirdParty, not Parties. A Nothing collection is left
        ''' out of the message entirely.
        ''' </summary>
        <DataMember(Name:="ThirdParty", EmitDefaultValue:=False)> _
        Private m_Parties As InsCollection(Of ThirdParty)
#End Region

#Region "Properties"
        Public Property Parties As InsCollection(Of ThirdParty)
            Get
                ' Setting Parties to Nothing is undone on the next read, which swaps in a new
                ' empty collection.
                If m_Parties Is Nothing Then
                    m_Parties = New InsCollection(Of ThirdParty)()
                End If

                Return m_Parties
            End Get
            Set(ByVal value As InsCollection(Of ThirdParty))
                m_Parties = value
            End Set
        End Property
#End Region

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
End Namespace
