' Carries the single ClaimPayeeChangeReason object to be saved.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace ClaimsService.SaveClaimPayeeChangeReason
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Objects built with New start with an empty ClaimPayeeChangeReason. The serializer skips
        ''' initializers when reading, so a request sent with this member omitted leaves the
        ''' property Nothing on the receiving side.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeChangeReason", EmitDefaultValue:=False)>
        Private m_claimpayeechangereason As ClaimPayeeChangeReason = New ClaimPayeeChangeReason

#End Region

#Region " Props "


        Public Property ClaimPayeeChangeReason() As ClaimPayeeChangeReason
            Get
                Return m_claimpayeechangereason
            End Get
            Set(ByVal value As ClaimPayeeChangeReason)
                m_claimpayeechangereason = value
            End Set
        End Property


#End Region

    End Class
End Namespace
