' Holds only the request data for a claims-service call that names a claim control and one of its
' airports; it carries the two integer keys as data contract members on top of RequestDataBase.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlAirportAppraisals
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase
         ''' <summary>
         ''' Both keys are omitted from the message when 0, and the receiver then reads 0, so an
         ''' unset key and a zero key arrive alike.
         ''' </summary>
         <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
         Private m_ClaimControlId As Integer
         Public Property ClaimControlId() As Integer
             Get
                 Return m_ClaimControlId
             End Get
             Set(ByVal value As Integer)
                 m_ClaimControlId = value
             End Set
         End Property

         <System.Runtime.Serialization.DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)> _
         Private m_ClaimControlAirportNum As Integer
         Public Property ClaimControlAirportNum() As Integer
             Get
                 Return m_ClaimControlAirportNum
             End Get
             Set(ByVal value As Integer)
                 m_ClaimControlAirportNum = value
             End Set
         End Property
     End Class
End Namespace
