' Returns a Financials object for the initial reserves; if the service leaves it Nothing, the
' element is omitted and the client's property stays Nothing instead of an empty object.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadFeatureInitialReserves

    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMemberAttribute(Name:="Financials", EmitDefaultValue:=False)> _
        Private m_Financials As Diamond.Common.Objects.Claims.Financials

        Public Sub New()

        End Sub

        Public Property Financials() As Diamond.Common.Objects.Claims.Financials
            Get
                Return m_Financials
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.Financials)
                m_Financials = value
            End Set
        End Property

    End Class


End Namespace
