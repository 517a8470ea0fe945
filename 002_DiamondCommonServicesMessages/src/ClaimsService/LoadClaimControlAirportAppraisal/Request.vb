' Carries a request for one airport appraisal on a claim control and the response that returns it.
' The three integer keys in RequestData select the item. ResponseData returns a single
' ClaimControlAirportAppraisal with a Success flag. Request and Response wrap the data classes as
' message contracts through the generic bases.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlAirportAppraisal
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase
         ''' <summary>
         ''' Each key is dropped from the message when it is 0 and read back as 0 by the service.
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

         ''' <summary>
         ''' For example, keys 40, 2 and 0 send only the first two members. The service then sees
         ''' ClaimAppraisalNum as 0 and cannot tell it from one that was never set.
         ''' </summary>
         <System.Runtime.Serialization.DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)> _
         Private m_ClaimAppraisalNum As Integer
         Public Property ClaimAppraisalNum() As Integer
             Get
                 Return m_ClaimAppraisalNum
             End Get
             Set(ByVal value As Integer)
                 m_ClaimAppraisalNum = value
             End Set
         End Property
     End Class

    '' -------------------------------------------------------------------------------------------------------
    '' Response
    '' -------------------------------------------------------------------------------------------------------
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' No KnownType is declared, so the serializer accepts only the declared
        ''' ClaimControlAirportAppraisal type here, not a derived one. When Nothing, the element is
        ''' dropped and the client gets Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlAirportAppraisal", EmitDefaultValue:=False)> _
        Private m_ClaimControlAirportAppraisal As ClaimControlAirportAppraisal
        Public Property ClaimControlAirportAppraisal() As ClaimControlAirportAppraisal
            Get
                Return m_ClaimControlAirportAppraisal
            End Get
            Set(ByVal value As ClaimControlAirportAppraisal)
                m_ClaimControlAirportAppraisal = value
            End Set
        End Property

        ''' <summary>
        ''' A False flag is omitted, so a failed load and an unset flag both arrive as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
         Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The wrapper names set the elements around each message body and must match on both ends.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlAirportAppraisal.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlAirportAppraisal.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
