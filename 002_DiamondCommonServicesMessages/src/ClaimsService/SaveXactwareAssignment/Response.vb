' Defines the WCF message pair for saving an Xactware assignment. The request carries one
' CompanyXactwareAssignment. The response adds no data members to ResponseDataBase but declares
' the three serialization callbacks.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveXactwareAssignment

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Assignment", EmitDefaultValue:=False)> _
        Private m_Assignment As Diamond.Common.Objects.Claims.Appraisal.CompanyXactwareAssignment

        Public Property Assignment() As Diamond.Common.Objects.Claims.Appraisal.CompanyXactwareAssignment
            Get
                Return Me.m_Assignment
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.Appraisal.CompanyXactwareAssignment)
                Me.m_Assignment = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The data contract serializer calls this just before it writes a ResponseData instance,
        ''' so code placed here runs on every outgoing response.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' The serializer calls this right after the instance has been written.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' The serializer calls this after an instance has been read and all its members set. This
        ''' is the point where derived state could be rebuilt.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="SaveXactwareAssignment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveXactwareAssignment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
