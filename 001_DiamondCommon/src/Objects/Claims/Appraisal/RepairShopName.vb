' Pairs a repair shop id with a display name, mapped from the same vntKey and vntText columns that
' AppraiserName uses, under the contract names ClaimRepairShopId and DisplayName. Both setters go
' through SetFieldValue. The three callbacks keep m_displayname as String.Empty in memory while
' leaving a blank name out of the payload.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal
    ''' <summary>Repair Shop id/ display name object</summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimRepairShopName")>
    Public Class RepairShopName
        Inherits InsObject

#Region " Fields "

        <DataField("vntKey"),
         DataMember(Name:="ClaimRepairShopId", EmitDefaultValue:=False)>
        Protected m_claimrepairshopid As Integer

        <DataField("vntText"),
         DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Protected m_displayname As String

#End Region

#Region " Properties "

        Public Property ClaimRepairShopId As Integer
            Get
                Return Me.m_claimrepairshopid
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Me.m_claimrepairshopid, value, "ClaimRepairShopId", True)
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return Me.m_displayname
            End Get
            Set(value As String)
                Me.SetFieldValue(Me.m_displayname, value, "DisplayName", True)
            End Set
        End Property

#End Region

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only names become Nothing here so EmitDefaultValue:=False omits them.
            ' OnSerializedMethod then turns them into String.Empty, not the original whitespace.
            If String.IsNullOrWhiteSpace(m_displayname) Then m_displayname = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_displayname Is Nothing Then m_displayname = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This covers a payload that lacked DisplayName, which leaves the field Nothing after
            ' the read.
            If m_displayname Is Nothing Then m_displayname = String.Empty
        End Sub
    End Class

End Namespace
