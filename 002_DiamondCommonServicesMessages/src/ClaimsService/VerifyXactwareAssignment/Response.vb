' Defines the WCF message pair for verifying an Xactware assignment. The request carries an
' appraiser lookup object, an existing carrier Id and a SaveAttempt value, and the response
' returns a lookup object of the same type. ResponseData also declares serialization callbacks
' that the data contract serializer calls around writing and after reading. Request and Response
' bind the data classes to the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.VerifyXactwareAssignment

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Lookup", EmitDefaultValue:=False)> _
        Private m_Lookup As Diamond.Common.Objects.Claims.Appraisal.CompanyXactwareAssignmentClaimAppraiserLookup

        ''' <summary>
        ''' A carrier Id of 0 is omitted from the message and arrives as 0.
        ''' </summary>
        <DataMember(Name:="ExistingCarrierId", EmitDefaultValue:=False)> _
        Private m_ExistingCarrierId As Integer

        ''' <summary>
        ''' The zero value of SaveAttempt is not written. The same enum type drives the bulk
        ''' transfer request's SaveAttempt.
        ''' </summary>
        <DataMember(Name:="Attempt", EmitDefaultValue:=False)> _
        Private m_Attempt As Enums.Claims.SaveAttempt


        Public Property Lookup() As Diamond.Common.Objects.Claims.Appraisal.CompanyXactwareAssignmentClaimAppraiserLookup
            Get
                Return Me.m_Lookup
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.Appraisal.CompanyXactwareAssignmentClaimAppraiserLookup)
                Me.m_Lookup = value
            End Set
        End Property

        Public Property ExistingCarrierId() As Integer
            Get
                Return Me.m_ExistingCarrierId
            End Get
            Set(ByVal value As Integer)
                Me.m_ExistingCarrierId = value
            End Set
        End Property

        Public Property Attempt() As Enums.Claims.SaveAttempt
            Get
                Return Me.m_Attempt
            End Get
            Set(ByVal value As Enums.Claims.SaveAttempt)
                Me.m_Attempt = value
            End Set
        End Property


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Uses the same type and member name as the request's Lookup, so the service can return
        ''' the lookup it received or a replacement. A Nothing lookup is omitted.
        ''' </summary>
        <DataMember(Name:="Lookup", EmitDefaultValue:=False)> _
        Private m_Lookup As Diamond.Common.Objects.Claims.Appraisal.CompanyXactwareAssignmentClaimAppraiserLookup

        Public Property Lookup() As Diamond.Common.Objects.Claims.Appraisal.CompanyXactwareAssignmentClaimAppraiserLookup
            Get
                Return Me.m_Lookup
            End Get
            Set(value As Common.Objects.Claims.Appraisal.CompanyXactwareAssignmentClaimAppraiserLookup)
                Me.m_Lookup = value
            End Set
        End Property

        ''' <summary>
        ''' The data contract serializer calls this just before writing the response, so code placed
        ''' here runs on every outgoing message.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' The serializer calls this right after the response has been written.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' The serializer calls this after the response has been read and Lookup set, so code here
        ''' sees the fully populated instance.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="VerifyXactwareAssignment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="VerifyXactwareAssignment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
