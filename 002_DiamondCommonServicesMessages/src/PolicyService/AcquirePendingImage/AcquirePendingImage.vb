' Defines the request and response message types for the AcquirePendingImage operation: the
' request carries a policy id, an image number and a user id, and the response returns a Diamond
' Policy Image. RequestData and ResponseData hold the serialized fields. Request and Response pair
' them with the shared generic message bases under the AcquirePendingImage wrapper names. Every
' member uses EmitDefaultValue False, so zero ids and a Nothing image are left off the wire and
' arrive as 0 or Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.AcquirePendingImage

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is not written, so the receiver cannot tell an explicit 0 from an absent
        ''' id.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                m_UsersId = value
            End Set
        End Property

    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image

        Public Property PolicyImage As Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Image)
                m_PolicyImage = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="AcquirePendingImage.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="AcquirePendingImage.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
