' Holds one ClaimControlScreenData object as the result, created lazily so the ScreenData getter
' never returns Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports System.Xml.Serialization

Namespace ClaimsService.LoadClaimControlScreenData
    <DataContract> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Local Fields"

        ''' <summary>
        ''' Only the field is serialized. When it is Nothing it is omitted, and a later read of
        ''' ScreenData gets a fresh empty instance.
        ''' </summary>
        <DataMember(Name:="ScreenData", EmitDefaultValue:=False)> _
        Private m_ScreenData As ClaimControlScreenData

#End Region

#Region "Public Properties"

        Public Property ScreenData As ClaimControlScreenData
            Get
                If m_ScreenData Is Nothing Then
                    m_ScreenData = New ClaimControlScreenData
                End If
                Return m_ScreenData
            End Get
            Set(ByVal value As ClaimControlScreenData)
                m_ScreenData = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
