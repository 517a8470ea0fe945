' Carries a request for airports listed on a policy and the response that returns them as
' ClaimControlAirport items. RequestData selects the policy by id, image number and package part
' number. ResponseData returns the collection with a Success flag. Request and Response wrap these
' as message contracts through the generic bases, and callbacks on ResponseData run around
' serialization.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlListedAirports
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase

         ''' <summary>
         ''' The keys are integers that are omitted from the message when 0, so the service sees 0
         ''' for any key the caller leaves unset.
         ''' </summary>
         <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
         Private m_PolicyId As Integer
         Public Property PolicyId() As Integer
             Get
                 Return m_PolicyId
             End Get
             Set(ByVal value As Integer)
                 m_PolicyId = value
             End Set
         End Property

         <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
         Private m_PolicyImageNum As Integer
         Public Property PolicyImageNum() As Integer
             Get
                 Return m_PolicyImageNum
             End Get
             Set(ByVal value As Integer)
                 m_PolicyImageNum = value
             End Set
         End Property

         ''' <summary>
         ''' For example, a PackagePartNum of 0 is not sent at all, and the service reads the same 0
         ''' it would for a caller that never set it.
         ''' </summary>
         <System.Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
         Private m_PackagePartNum As Integer
         Public Property PackagePartNum() As Integer
             Get
                 Return m_PackagePartNum
             End Get
             Set(ByVal value As Integer)
                 m_PackagePartNum = value
             End Set
         End Property
     End Class

    '' -------------------------------------------------------------------------------------------------------
    '' Response
    '' -------------------------------------------------------------------------------------------------------
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ClaimControlAirport))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' ClaimControlAirport is registered as a known type. When the service leaves the
        ''' collection Nothing, the client gets Nothing, not an empty list.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlAirports", EmitDefaultValue:=False)> _
        Private m_ClaimControlAirports As InsCollection(Of ClaimControlAirport)
        Public Property ClaimControlAirports() As InsCollection(Of ClaimControlAirport)
            Get
                Return m_ClaimControlAirports
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlAirport))
                m_ClaimControlAirports = value
            End Set
        End Property

        ''' <summary>
        ''' A False flag is not written and is read back as False.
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

        ''' <summary>
        ''' Each callback must take exactly one StreamingContext; the serializer calls this one
        ''' before writing the response.
        ''' </summary>
        < _
        OnSerializing() _
        > _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Called once the response has been written; it cannot alter that output.
        ''' </summary>
        < _
        OnSerialized() _
        > _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        ''' <summary>
        ''' Called after reading, when every member already holds its received value or its default.
        ''' </summary>
        < _
        OnDeserialized() _
        > _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlListedAirports.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlListedAirports.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
