' Returns whether the personnel save succeeded as a single Success flag. False is its default and
' is left out of the serialized message, so a missing flag reads back as False.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimControlPersonnel
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean = False
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

#End Region
    End Class

End Namespace
