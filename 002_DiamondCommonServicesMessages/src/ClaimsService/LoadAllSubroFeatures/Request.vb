' Defines the message pair for a claims-service call that sends a claim control id and returns a
' collection of Feature objects with a success flag. RequestData carries the id and ResponseData
' carries the results. Request and Response wrap them as message contracts through the generic
' bases.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadAllSubroFeatures
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase

         ''' <summary>
         ''' An id of 0 is omitted from the message and read back as 0.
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

     End Class

    '' -------------------------------------------------------------------------------------------------------
    '' Response
    '' -------------------------------------------------------------------------------------------------------
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(Objects.Claims.Feature.Personnel))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The class-level KnownType lets the serializer resolve Personnel objects in this
        ''' response. A Nothing collection is omitted and arrives as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SubroFeatures", EmitDefaultValue:=False)> _
        Private m_SubroFeatures As InsCollection(Of Feature)
        Public Property SubroFeatures() As InsCollection(Of Feature)
            Get
                Return m_SubroFeatures
            End Get
            Set(ByVal value As InsCollection(Of Feature))
                m_SubroFeatures = value
            End Set
        End Property

        ''' <summary>
        ''' The False initializer runs only when the object is built in code. The data contract
        ''' serializer creates objects without running initializers, so on receipt the value comes
        ''' from the message or, when omitted, from the Boolean default, which is also False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
         Private m_Success As Boolean = False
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
    ''' Request and Response only bind the generic bases to this namespace's data classes; the
    ''' attribute sets the element that wraps each message body.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="AddClaimantActivities.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="AddClaimantActivities.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
